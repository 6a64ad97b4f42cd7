<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 採購單驗收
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

    Friend WithEvents SYS_DEBUG_tc As System.Windows.Forms.TabControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 全部選擇_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全部取消_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 確定收貨_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 採購單號篩選_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 採購單號選取_tsm As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.未入庫_dgv = New System.Windows.Forms.DataGridView()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.開立指定入庫單_bt = New System.Windows.Forms.Button()
        Me.選定內容加入指定入庫申請單_bt = New System.Windows.Forms.Button()
        Me.確定收貨_bt = New System.Windows.Forms.Button()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.指定入庫申請單建立完成_bt = New System.Windows.Forms.Button()
        Me.採購單號1_tb = New System.Windows.Forms.TextBox()
        Me.已核准_dgv = New System.Windows.Forms.DataGridView()
        Me.全部取消1_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.指定入庫單號_lb = New System.Windows.Forms.Label()
        Me.指定入庫單號_tb = New System.Windows.Forms.TextBox()
        Me.開立指定入庫單_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.選定內容加入指定入庫申請單_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定入庫申請單建立完成_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.入庫申請_dgv = New System.Windows.Forms.DataGridView()
        Me.指定入庫單號1_lb = New System.Windows.Forms.Label()
        Me.指定入庫單號1_tb = New System.Windows.Forms.TextBox()
        Me.入庫明細_dgv = New System.Windows.Forms.DataGridView()
        Me.物料圖檔_pb = New System.Windows.Forms.PictureBox()
        Me.物料圖檔1_pb = New System.Windows.Forms.PictureBox()
        Me.採購單號_lb = New System.Windows.Forms.Label()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.SYS_DEBUG_tp = New System.Windows.Forms.TabPage()
        Me.無料明細_dgv = New System.Windows.Forms.DataGridView()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.物料清單_dgv = New System.Windows.Forms.DataGridView()
        Me.物料規格_dgv = New System.Windows.Forms.DataGridView()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SYS_DEBUG_tc = New System.Windows.Forms.TabControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.全部選擇_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.全部取消_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.確定收貨_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.採購單號篩選_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.採購單號選取_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SYS_DEBUG_tp.SuspendLayout()
        Me.SYS_DEBUG_tc.SuspendLayout()
        CType(Me.未入庫_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.入庫申請_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.入庫明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖檔_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖檔1_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.無料明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.全部選擇_tsm, Me.全部取消_tsm, Me.確定收貨_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.全部選擇_tsm.Name = "全部選擇_tsm"
        Me.全部選擇_tsm.Text = "全部選擇"
        Me.全部取消_tsm.Name = "全部取消_tsm"
        Me.全部取消_tsm.Text = "全部取消"
        Me.確定收貨_tsm.Name = "確定收貨_tsm"
        Me.確定收貨_tsm.Text = "確定收貨"
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.採購單號篩選_tsm, Me.採購單號選取_tsm, Me.全部取消1_tsm, Me.ToolStripSeparator3, Me.開立指定入庫單_tsm, Me.ToolStripSeparator4, Me.選定內容加入指定入庫申請單_tsm, Me.指定入庫申請單建立完成_tsm})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.採購單號篩選_tsm.Name = "採購單號篩選_tsm"
        Me.採購單號篩選_tsm.Text = "採購單號篩選"
        Me.採購單號選取_tsm.Name = "採購單號選取_tsm"
        Me.採購單號選取_tsm.Text = "採購單號選取"
        Me.全部取消1_tsm.Name = "全部取消1_tsm"
        Me.全部取消1_tsm.Text = "全部取消"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.開立指定入庫單_tsm.Name = "開立指定入庫單_tsm"
        Me.開立指定入庫單_tsm.Text = "開立指定入庫單"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.選定內容加入指定入庫申請單_tsm.Name = "選定內容加入指定入庫申請單_tsm"
        Me.選定內容加入指定入庫申請單_tsm.Text = "選定內容加入指定入庫申請單"
        Me.指定入庫申請單建立完成_tsm.Name = "指定入庫申請單建立完成_tsm"
        Me.指定入庫申請單建立完成_tsm.Text = "指定入庫申請單建立完成"
        Me.未入庫_dgv.Location = New System.Drawing.Point(270, 375)
        Me.未入庫_dgv.Size = New System.Drawing.Size(1000, 300)
        Me.未入庫_dgv.Name = "未入庫_dgv"
        AddHandler Me.未入庫_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.未入庫_dgv.TabIndex = 0
        Me.未入庫_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.未入庫_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.未入庫_dgv.RowTemplate.Height = 24
        Me.未入庫_dgv.ContextMenuStrip = Me.ContextMenuStrip2
        Me.大間距_ch.Location = New System.Drawing.Point(116, 10)
        Me.大間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.TabIndex = 1
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.UseVisualStyleBackColor = True
        Me.中間距_ch.Location = New System.Drawing.Point(212, 10)
        Me.中間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.TabIndex = 2
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Location = New System.Drawing.Point(308, 10)
        Me.小間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.TabIndex = 3
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Checked = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(404, 10)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 4
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        Me.開立指定入庫單_bt.Location = New System.Drawing.Point(532, 340)
        Me.開立指定入庫單_bt.Size = New System.Drawing.Size(150, 30)
        Me.開立指定入庫單_bt.Name = "開立指定入庫單_bt"
        Me.開立指定入庫單_bt.TabIndex = 5
        Me.開立指定入庫單_bt.Text = "開立指定入庫單"
        Me.開立指定入庫單_bt.UseVisualStyleBackColor = True
        Me.選定內容加入指定入庫申請單_bt.Location = New System.Drawing.Point(688, 340)
        Me.選定內容加入指定入庫申請單_bt.Size = New System.Drawing.Size(220, 30)
        Me.選定內容加入指定入庫申請單_bt.Name = "選定內容加入指定入庫申請單_bt"
        Me.選定內容加入指定入庫申請單_bt.TabIndex = 6
        Me.選定內容加入指定入庫申請單_bt.Text = "選定內容加入指定入庫申請單"
        Me.選定內容加入指定入庫申請單_bt.UseVisualStyleBackColor = True
        Me.確定收貨_bt.Location = New System.Drawing.Point(552, 45)
        Me.確定收貨_bt.Size = New System.Drawing.Size(130, 30)
        Me.確定收貨_bt.Name = "確定收貨_bt"
        Me.確定收貨_bt.TabIndex = 7
        Me.確定收貨_bt.Text = "確定收貨"
        Me.確定收貨_bt.UseVisualStyleBackColor = True
        Me.明細_dgv.Location = New System.Drawing.Point(270, 80)
        Me.明細_dgv.Size = New System.Drawing.Size(700, 250)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.TabIndex = 8
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_dgv.RowTemplate.Height = 24
        Me.明細_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.指定入庫申請單建立完成_bt.Location = New System.Drawing.Point(914, 340)
        Me.指定入庫申請單建立完成_bt.Size = New System.Drawing.Size(200, 30)
        Me.指定入庫申請單建立完成_bt.Name = "指定入庫申請單建立完成_bt"
        Me.指定入庫申請單建立完成_bt.TabIndex = 9
        Me.指定入庫申請單建立完成_bt.Text = "指定入庫申請單建立完成"
        Me.指定入庫申請單建立完成_bt.UseVisualStyleBackColor = True
        Me.採購單號1_tb.Location = New System.Drawing.Point(366, 45)
        Me.採購單號1_tb.Size = New System.Drawing.Size(180, 23)
        Me.採購單號1_tb.Name = "採購單號1_tb"
        Me.採購單號1_tb.TabIndex = 10
        Me.已核准_dgv.Location = New System.Drawing.Point(10, 45)
        Me.已核准_dgv.Size = New System.Drawing.Size(250, 400)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.TabIndex = 11
        Me.已核准_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已核准_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.已核准_dgv.RowTemplate.Height = 24
        Me.指定入庫單號_lb.Location = New System.Drawing.Point(270, 340)
        Me.指定入庫單號_lb.Size = New System.Drawing.Size(90, 23)
        Me.指定入庫單號_lb.Name = "指定入庫單號_lb"
        Me.指定入庫單號_lb.TabIndex = 12
        Me.指定入庫單號_lb.Text = "指定入庫單號"
        Me.指定入庫單號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.指定入庫單號_tb.Location = New System.Drawing.Point(366, 340)
        Me.指定入庫單號_tb.Size = New System.Drawing.Size(160, 23)
        Me.指定入庫單號_tb.Name = "指定入庫單號_tb"
        Me.指定入庫單號_tb.TabIndex = 13
        Me.入庫申請_dgv.Location = New System.Drawing.Point(10, 455)
        Me.入庫申請_dgv.Size = New System.Drawing.Size(250, 430)
        Me.入庫申請_dgv.Name = "入庫申請_dgv"
        Me.入庫申請_dgv.TabIndex = 14
        Me.入庫申請_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.入庫申請_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.入庫申請_dgv.RowTemplate.Height = 24
        Me.指定入庫單號1_lb.Location = New System.Drawing.Point(270, 685)
        Me.指定入庫單號1_lb.Size = New System.Drawing.Size(90, 23)
        Me.指定入庫單號1_lb.Name = "指定入庫單號1_lb"
        Me.指定入庫單號1_lb.TabIndex = 15
        Me.指定入庫單號1_lb.Text = "指定入庫單號1"
        Me.指定入庫單號1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.指定入庫單號1_tb.Location = New System.Drawing.Point(366, 685)
        Me.指定入庫單號1_tb.Size = New System.Drawing.Size(160, 23)
        Me.指定入庫單號1_tb.Name = "指定入庫單號1_tb"
        Me.指定入庫單號1_tb.TabIndex = 16
        Me.入庫明細_dgv.Location = New System.Drawing.Point(270, 715)
        Me.入庫明細_dgv.Size = New System.Drawing.Size(700, 170)
        Me.入庫明細_dgv.Name = "入庫明細_dgv"
        Me.入庫明細_dgv.TabIndex = 17
        Me.入庫明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.入庫明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.入庫明細_dgv.RowTemplate.Height = 24
        Me.物料圖檔_pb.Location = New System.Drawing.Point(1280, 375)
        Me.物料圖檔_pb.Size = New System.Drawing.Size(210, 210)
        Me.物料圖檔_pb.Name = "物料圖檔_pb"
        Me.物料圖檔_pb.TabIndex = 18
        Me.物料圖檔_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料圖檔1_pb.Location = New System.Drawing.Point(980, 715)
        Me.物料圖檔1_pb.Size = New System.Drawing.Size(170, 170)
        Me.物料圖檔1_pb.Name = "物料圖檔1_pb"
        Me.物料圖檔1_pb.TabIndex = 19
        Me.物料圖檔1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.採購單號_lb.Location = New System.Drawing.Point(270, 45)
        Me.採購單號_lb.Size = New System.Drawing.Size(90, 23)
        Me.採購單號_lb.Name = "採購單號_lb"
        Me.採購單號_lb.TabIndex = 20
        Me.採購單號_lb.Text = "採購單號"
        Me.採購單號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.語言_dgv.Location = New System.Drawing.Point(0, 0)
        Me.語言_dgv.Size = New System.Drawing.Size(200, 80)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.TabIndex = 21
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語轉扭_bt.Location = New System.Drawing.Point(10, 10)
        Me.語轉扭_bt.Size = New System.Drawing.Size(100, 30)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.TabIndex = 22
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        Me.SYS_DEBUG_tp.Location = New System.Drawing.Point(4, 22)
        Me.SYS_DEBUG_tp.Size = New System.Drawing.Size(202, 84)
        Me.SYS_DEBUG_tp.Controls.Add(Me.語言_dgv)
        Me.SYS_DEBUG_tp.Name = "SYS_DEBUG_tp"
        Me.SYS_DEBUG_tp.TabIndex = 23
        Me.SYS_DEBUG_tp.Text = "SYS_DEBUG"
        Me.SYS_DEBUG_tp.UseVisualStyleBackColor = True
        Me.無料明細_dgv.Location = New System.Drawing.Point(1160, 715)
        Me.無料明細_dgv.Size = New System.Drawing.Size(330, 170)
        Me.無料明細_dgv.Name = "無料明細_dgv"
        Me.無料明細_dgv.TabIndex = 24
        Me.無料明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.無料明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.無料明細_dgv.RowTemplate.Height = 24
        Me.群組編碼_lb.Location = New System.Drawing.Point(980, 45)
        Me.群組編碼_lb.Size = New System.Drawing.Size(90, 23)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.TabIndex = 25
        Me.群組編碼_lb.Text = "群組編碼"
        Me.群組編碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.群組編碼_cb.Location = New System.Drawing.Point(1076, 45)
        Me.群組編碼_cb.Size = New System.Drawing.Size(120, 23)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.TabIndex = 26
        Me.群組編碼_cb.FormattingEnabled = True
        Me.物料清單_dgv.Location = New System.Drawing.Point(980, 80)
        Me.物料清單_dgv.Size = New System.Drawing.Size(250, 250)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        AddHandler Me.物料清單_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.物料清單_dgv.TabIndex = 27
        Me.物料清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料清單_dgv.RowTemplate.Height = 24
        Me.物料規格_dgv.Location = New System.Drawing.Point(1240, 80)
        Me.物料規格_dgv.Size = New System.Drawing.Size(250, 250)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.TabIndex = 28
        Me.物料規格_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料規格_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料規格_dgv.RowTemplate.Height = 24
        Me.料號_lb.Location = New System.Drawing.Point(1202, 45)
        Me.料號_lb.Size = New System.Drawing.Size(60, 23)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.TabIndex = 29
        Me.料號_lb.Text = "料號"
        Me.料號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.料號_tb.Location = New System.Drawing.Point(1268, 45)
        Me.料號_tb.Size = New System.Drawing.Size(150, 23)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.TabIndex = 30
        Me.Label1.Location = New System.Drawing.Point(500, 10)
        Me.Label1.Size = New System.Drawing.Size(300, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SYS_DEBUG_tc.Location = New System.Drawing.Point(1280, 595)
        Me.SYS_DEBUG_tc.Size = New System.Drawing.Size(210, 110)
        Me.SYS_DEBUG_tc.Controls.Add(Me.SYS_DEBUG_tp)
        Me.SYS_DEBUG_tc.Name = "SYS_DEBUG_tc"
        Me.SYS_DEBUG_tc.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 900)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.大間距_ch)
        Me.Controls.Add(Me.中間距_ch)
        Me.Controls.Add(Me.小間距_ch)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.已核准_dgv)
        Me.Controls.Add(Me.入庫申請_dgv)
        Me.Controls.Add(Me.採購單號_lb)
        Me.Controls.Add(Me.採購單號1_tb)
        Me.Controls.Add(Me.確定收貨_bt)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.群組編碼_lb)
        Me.Controls.Add(Me.群組編碼_cb)
        Me.Controls.Add(Me.料號_lb)
        Me.Controls.Add(Me.料號_tb)
        Me.Controls.Add(Me.物料清單_dgv)
        Me.Controls.Add(Me.物料規格_dgv)
        Me.Controls.Add(Me.指定入庫單號_lb)
        Me.Controls.Add(Me.指定入庫單號_tb)
        Me.Controls.Add(Me.開立指定入庫單_bt)
        Me.Controls.Add(Me.選定內容加入指定入庫申請單_bt)
        Me.Controls.Add(Me.指定入庫申請單建立完成_bt)
        Me.Controls.Add(Me.未入庫_dgv)
        Me.Controls.Add(Me.物料圖檔_pb)
        Me.Controls.Add(Me.指定入庫單號1_lb)
        Me.Controls.Add(Me.指定入庫單號1_tb)
        Me.Controls.Add(Me.入庫明細_dgv)
        Me.Controls.Add(Me.物料圖檔1_pb)
        Me.Controls.Add(Me.無料明細_dgv)
        Me.Controls.Add(Me.SYS_DEBUG_tc)
        Me.Name = "採購單驗收"
        Me.Text = "建築物料來料驗收與指定入庫"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.未入庫_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.入庫申請_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.入庫明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖檔_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖檔1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.無料明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SYS_DEBUG_tp.ResumeLayout(False)
        Me.SYS_DEBUG_tc.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
