<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 請購單申請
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.開立建築物料請購單_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.刪除請購單上點選資料_bt = New System.Windows.Forms.Button()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.需求日期_lb = New System.Windows.Forms.Label()
        Me.操作_lb = New System.Windows.Forms.Label()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.重新整理_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.合約號_lb = New System.Windows.Forms.Label()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.合約編號3_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_tb = New System.Windows.Forms.TextBox()
        Me.合約編號_cb = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.主管_dgv = New System.Windows.Forms.DataGridView()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.閃燈_lb = New System.Windows.Forms.Label()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.申請日期_lb = New System.Windows.Forms.Label()
        Me.請購單號_lb = New System.Windows.Forms.Label()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.物料規格_dgv = New System.Windows.Forms.DataGridView()
        Me.物料清單_dgv = New System.Windows.Forms.DataGridView()
        Me.申請完成_bt = New System.Windows.Forms.Button()
        Me.請購明細_dgv = New System.Windows.Forms.DataGridView()
        Me.已作廢_lb = New System.Windows.Forms.Label()
        Me.已作廢_rb = New System.Windows.Forms.RadioButton()
        Me.未審核_rb = New System.Windows.Forms.RadioButton()
        Me.未審核_lb = New System.Windows.Forms.Label()
        Me.作廢清單_dgv = New System.Windows.Forms.DataGridView()
        Me.未核准_dgv = New System.Windows.Forms.DataGridView()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.倉庫編號_lb = New System.Windows.Forms.Label()
        Me.倉庫編號_tb = New System.Windows.Forms.TextBox()
        Me.倉庫級別_lb = New System.Windows.Forms.Label()
        Me.倉庫級別_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.指定倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.物料原則一_cb = New System.Windows.Forms.ComboBox()
        Me.料號原則_lb = New System.Windows.Forms.Label()
        Me.物料原則二_cb = New System.Windows.Forms.ComboBox()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.已審核_rb = New System.Windows.Forms.RadioButton()
        Me.已審核_lb = New System.Windows.Forms.Label()
        Me.已核准_dgv = New System.Windows.Forms.DataGridView()
        Me.複製_bt = New System.Windows.Forms.Button()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.庫存量_lb = New System.Windows.Forms.Label()
        Me.庫存量_tb = New System.Windows.Forms.TextBox()
        Me.最大庫存量_lb = New System.Windows.Forms.Label()
        Me.最大庫存量_tb = New System.Windows.Forms.TextBox()
        Me.可申請_lb = New System.Windows.Forms.Label()
        Me.可申請_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.主管_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請購明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.作廢清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.未核准_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.開立建築物料請購單_bt.Location = New System.Drawing.Point(380, 170)
        Me.開立建築物料請購單_bt.Size = New System.Drawing.Size(170, 30)
        Me.開立建築物料請購單_bt.Name = "開立建築物料請購單_bt"
        Me.開立建築物料請購單_bt.TabIndex = 0
        Me.開立建築物料請購單_bt.Text = "開立建築物料請購單"
        Me.開立建築物料請購單_bt.UseVisualStyleBackColor = True
        Me.刪除_bt.Location = New System.Drawing.Point(1024, 170)
        Me.刪除_bt.Size = New System.Drawing.Size(130, 30)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.TabIndex = 1
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        Me.刪除請購單上點選資料_bt.Location = New System.Drawing.Point(828, 170)
        Me.刪除請購單上點選資料_bt.Size = New System.Drawing.Size(190, 30)
        Me.刪除請購單上點選資料_bt.Name = "刪除請購單上點選資料_bt"
        Me.刪除請購單上點選資料_bt.TabIndex = 2
        Me.刪除請購單上點選資料_bt.Text = "刪除請購單上點選資料"
        Me.刪除請購單上點選資料_bt.UseVisualStyleBackColor = True
        Me.需求日期_dtp.Location = New System.Drawing.Point(1202, 45)
        Me.需求日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.TabIndex = 3
        Me.需求日期_lb.Location = New System.Drawing.Point(1106, 45)
        Me.需求日期_lb.Size = New System.Drawing.Size(90, 23)
        Me.需求日期_lb.Name = "需求日期_lb"
        Me.需求日期_lb.TabIndex = 4
        Me.需求日期_lb.Text = "需求日期"
        Me.需求日期_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.操作_lb.Location = New System.Drawing.Point(1070, 10)
        Me.操作_lb.Size = New System.Drawing.Size(150, 23)
        Me.操作_lb.Name = "操作_lb"
        Me.操作_lb.TabIndex = 5
        Me.操作_lb.Text = "操作"
        Me.操作_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.語轉扭_bt.Location = New System.Drawing.Point(414, 10)
        Me.語轉扭_bt.Size = New System.Drawing.Size(100, 30)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.TabIndex = 6
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        Me.重新整理_bt.Location = New System.Drawing.Point(308, 10)
        Me.重新整理_bt.Size = New System.Drawing.Size(100, 30)
        Me.重新整理_bt.Name = "重新整理_bt"
        Me.重新整理_bt.TabIndex = 7
        Me.重新整理_bt.Text = "重新整理"
        Me.重新整理_bt.UseVisualStyleBackColor = True
        Me.Label1.Location = New System.Drawing.Point(218, 2)
        Me.Label1.Size = New System.Drawing.Size(16, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 8
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Text = " "
        Me.Label2.Location = New System.Drawing.Point(326, 2)
        Me.Label2.Size = New System.Drawing.Size(16, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 9
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Text = "-"
        Me.Label3.Location = New System.Drawing.Point(628, 510)
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 10
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Text = "新群組"
        Me.Label4.Location = New System.Drawing.Point(982, 510)
        Me.Label4.Size = New System.Drawing.Size(16, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 11
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Text = "-"
        Me.Label5.Location = New System.Drawing.Point(1316, 545)
        Me.Label5.Size = New System.Drawing.Size(50, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 12
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Text = ""
        Me.Label6.Location = New System.Drawing.Point(380, 575)
        Me.Label6.Size = New System.Drawing.Size(400, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 13
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Text = "物料清單"
        Me.合約號_lb.Location = New System.Drawing.Point(380, 75)
        Me.合約號_lb.Size = New System.Drawing.Size(90, 23)
        Me.合約號_lb.Name = "合約號_lb"
        Me.合約號_lb.TabIndex = 14
        Me.合約號_lb.Text = "合約號"
        Me.合約號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.合約號_tb.Location = New System.Drawing.Point(476, 75)
        Me.合約號_tb.Size = New System.Drawing.Size(200, 23)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.TabIndex = 15
        Me.新群組1_cb.Location = New System.Drawing.Point(694, 510)
        Me.新群組1_cb.Size = New System.Drawing.Size(110, 23)
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.TabIndex = 16
        Me.新群組1_cb.FormattingEnabled = True
        Me.Panel1.Location = New System.Drawing.Point(680, 72)
        Me.Panel1.Size = New System.Drawing.Size(440, 30)
        Me.Panel1.Controls.Add(Me.合約編號_cb)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.合約編號1_tb)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.合約編號2_tb)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.合約編號3_tb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 17
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.合約編號3_tb.Location = New System.Drawing.Point(348, 2)
        Me.合約編號3_tb.Size = New System.Drawing.Size(80, 23)
        Me.合約編號3_tb.Name = "合約編號3_tb"
        Me.合約編號3_tb.TabIndex = 18
        Me.合約編號2_tb.Location = New System.Drawing.Point(240, 2)
        Me.合約編號2_tb.Size = New System.Drawing.Size(80, 23)
        Me.合約編號2_tb.Name = "合約編號2_tb"
        Me.合約編號2_tb.TabIndex = 19
        Me.合約編號1_tb.Location = New System.Drawing.Point(132, 2)
        Me.合約編號1_tb.Size = New System.Drawing.Size(80, 23)
        Me.合約編號1_tb.Name = "合約編號1_tb"
        Me.合約編號1_tb.TabIndex = 20
        Me.合約編號_cb.Location = New System.Drawing.Point(4, 2)
        Me.合約編號_cb.Size = New System.Drawing.Size(100, 23)
        Me.合約編號_cb.Name = "合約編號_cb"
        Me.合約編號_cb.TabIndex = 21
        Me.合約編號_cb.FormattingEnabled = True
        Me.Label35.Location = New System.Drawing.Point(110, 2)
        Me.Label35.Size = New System.Drawing.Size(16, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 22
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label35.Text = "-"
        Me.備註_tb.Location = New System.Drawing.Point(380, 140)
        Me.備註_tb.Size = New System.Drawing.Size(900, 23)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.TabIndex = 23
        Me.Label7.Location = New System.Drawing.Point(10, 505)
        Me.Label7.Size = New System.Drawing.Size(360, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 24
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Text = "單位主管"
        Me.主管_dgv.Location = New System.Drawing.Point(10, 530)
        Me.主管_dgv.Size = New System.Drawing.Size(360, 345)
        Me.主管_dgv.Name = "主管_dgv"
        Me.主管_dgv.TabIndex = 25
        Me.主管_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主管_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.主管_dgv.RowTemplate.Height = 24
        Me.詳細資料2_ch.Location = New System.Drawing.Point(818, 10)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.TabIndex = 26
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        Me.申請日期_dtp.Location = New System.Drawing.Point(960, 45)
        Me.申請日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.TabIndex = 27
        Me.閃燈_lb.Location = New System.Drawing.Point(914, 10)
        Me.閃燈_lb.Size = New System.Drawing.Size(150, 23)
        Me.閃燈_lb.Name = "閃燈_lb"
        Me.閃燈_lb.TabIndex = 28
        Me.閃燈_lb.Text = "閃燈"
        Me.閃燈_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.閃燈_lb.ForeColor = System.Drawing.Color.Red
        Me.閃燈_lb.Visible = False
        Me.項次_tb.Location = New System.Drawing.Point(1148, 110)
        Me.項次_tb.Size = New System.Drawing.Size(60, 23)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.TabIndex = 29
        Me.項次_lb.Location = New System.Drawing.Point(1082, 110)
        Me.項次_lb.Size = New System.Drawing.Size(60, 23)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.TabIndex = 30
        Me.項次_lb.Text = "項次"
        Me.項次_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.選擇_lb.Location = New System.Drawing.Point(986, 110)
        Me.選擇_lb.Size = New System.Drawing.Size(90, 23)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.TabIndex = 31
        Me.選擇_lb.Text = "選擇"
        Me.選擇_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.申請人_lb.Location = New System.Drawing.Point(622, 45)
        Me.申請人_lb.Size = New System.Drawing.Size(90, 23)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.TabIndex = 32
        Me.申請人_lb.Text = "申請人"
        Me.申請人_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.申請人_tb.Location = New System.Drawing.Point(718, 45)
        Me.申請人_tb.Size = New System.Drawing.Size(140, 23)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.TabIndex = 33
        Me.申請日期_lb.Location = New System.Drawing.Point(864, 45)
        Me.申請日期_lb.Size = New System.Drawing.Size(90, 23)
        Me.申請日期_lb.Name = "申請日期_lb"
        Me.申請日期_lb.TabIndex = 34
        Me.申請日期_lb.Text = "申請日期"
        Me.申請日期_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.請購單號_lb.Location = New System.Drawing.Point(380, 45)
        Me.請購單號_lb.Size = New System.Drawing.Size(90, 23)
        Me.請購單號_lb.Name = "請購單號_lb"
        Me.請購單號_lb.TabIndex = 35
        Me.請購單號_lb.Text = "請購單號"
        Me.請購單號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.請購單號_tb.Location = New System.Drawing.Point(476, 45)
        Me.請購單號_tb.Size = New System.Drawing.Size(140, 23)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.TabIndex = 36
        Me.Timer1.Interval = 500
        Me.群組碼_tb.Location = New System.Drawing.Point(572, 510)
        Me.群組碼_tb.Size = New System.Drawing.Size(50, 23)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.TabIndex = 37
        Me.物料規格_dgv.Location = New System.Drawing.Point(790, 600)
        Me.物料規格_dgv.Size = New System.Drawing.Size(660, 275)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.TabIndex = 38
        Me.物料規格_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料規格_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料規格_dgv.RowTemplate.Height = 24
        Me.物料清單_dgv.Location = New System.Drawing.Point(380, 600)
        Me.物料清單_dgv.Size = New System.Drawing.Size(400, 275)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        AddHandler Me.物料清單_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.物料清單_dgv.TabIndex = 39
        Me.物料清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.物料清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.物料清單_dgv.RowTemplate.Height = 24
        Me.申請完成_bt.Location = New System.Drawing.Point(1160, 170)
        Me.申請完成_bt.Size = New System.Drawing.Size(130, 30)
        Me.申請完成_bt.Name = "申請完成_bt"
        Me.申請完成_bt.TabIndex = 40
        Me.申請完成_bt.Text = "申請完成"
        Me.申請完成_bt.UseVisualStyleBackColor = True
        Me.請購明細_dgv.Location = New System.Drawing.Point(380, 210)
        Me.請購明細_dgv.Size = New System.Drawing.Size(900, 290)
        Me.請購明細_dgv.Name = "請購明細_dgv"
        AddHandler Me.請購明細_dgv.DataBindingComplete, AddressOf 補圖片欄
        Me.請購明細_dgv.TabIndex = 41
        Me.請購明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.請購明細_dgv.RowTemplate.Height = 24
        Me.已作廢_lb.Location = New System.Drawing.Point(10, 45)
        Me.已作廢_lb.Size = New System.Drawing.Size(360, 23)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.TabIndex = 42
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.已作廢_rb.Location = New System.Drawing.Point(202, 10)
        Me.已作廢_rb.Size = New System.Drawing.Size(90, 23)
        Me.已作廢_rb.Name = "已作廢_rb"
        Me.已作廢_rb.TabIndex = 43
        Me.已作廢_rb.Text = "已作廢"
        Me.已作廢_rb.UseVisualStyleBackColor = True
        Me.未審核_rb.Location = New System.Drawing.Point(10, 10)
        Me.未審核_rb.Size = New System.Drawing.Size(90, 23)
        Me.未審核_rb.Name = "未審核_rb"
        Me.未審核_rb.TabIndex = 44
        Me.未審核_rb.Text = "未審核"
        Me.未審核_rb.UseVisualStyleBackColor = True
        Me.未審核_lb.Location = New System.Drawing.Point(10, 45)
        Me.未審核_lb.Size = New System.Drawing.Size(360, 23)
        Me.未審核_lb.Name = "未審核_lb"
        Me.未審核_lb.TabIndex = 45
        Me.未審核_lb.Text = "未審核"
        Me.未審核_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.作廢清單_dgv.Location = New System.Drawing.Point(10, 70)
        Me.作廢清單_dgv.Size = New System.Drawing.Size(360, 430)
        Me.作廢清單_dgv.Name = "作廢清單_dgv"
        Me.作廢清單_dgv.TabIndex = 46
        Me.作廢清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.作廢清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.作廢清單_dgv.RowTemplate.Height = 24
        Me.未核准_dgv.Location = New System.Drawing.Point(10, 70)
        Me.未核准_dgv.Size = New System.Drawing.Size(360, 430)
        Me.未核准_dgv.Name = "未核准_dgv"
        Me.未核准_dgv.TabIndex = 47
        Me.未核准_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.未核准_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.未核准_dgv.RowTemplate.Height = 24
        Me.物料圖_pb.Location = New System.Drawing.Point(1290, 210)
        Me.物料圖_pb.Size = New System.Drawing.Size(160, 160)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.TabIndex = 48
        Me.物料圖_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.倉庫編號_lb.Location = New System.Drawing.Point(622, 110)
        Me.倉庫編號_lb.Size = New System.Drawing.Size(90, 23)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.TabIndex = 49
        Me.倉庫編號_lb.Text = "倉庫編號"
        Me.倉庫編號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.倉庫編號_tb.Location = New System.Drawing.Point(718, 110)
        Me.倉庫編號_tb.Size = New System.Drawing.Size(80, 23)
        Me.倉庫編號_tb.Name = "倉庫編號_tb"
        Me.倉庫編號_tb.TabIndex = 50
        Me.倉庫級別_lb.Location = New System.Drawing.Point(804, 110)
        Me.倉庫級別_lb.Size = New System.Drawing.Size(90, 23)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.TabIndex = 51
        Me.倉庫級別_lb.Text = "倉庫級別"
        Me.倉庫級別_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.倉庫級別_tb.Location = New System.Drawing.Point(900, 110)
        Me.倉庫級別_tb.Size = New System.Drawing.Size(80, 23)
        Me.倉庫級別_tb.Name = "倉庫級別_tb"
        Me.倉庫級別_tb.TabIndex = 52
        Me.指定倉庫_lb.Location = New System.Drawing.Point(380, 110)
        Me.指定倉庫_lb.Size = New System.Drawing.Size(90, 23)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.TabIndex = 53
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.指定倉庫_cb.Location = New System.Drawing.Point(476, 110)
        Me.指定倉庫_cb.Size = New System.Drawing.Size(140, 23)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.TabIndex = 54
        Me.指定倉庫_cb.FormattingEnabled = True
        Me.群組編碼_cb.Location = New System.Drawing.Point(476, 510)
        Me.群組編碼_cb.Size = New System.Drawing.Size(90, 23)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.TabIndex = 55
        Me.群組編碼_cb.FormattingEnabled = True
        Me.群組編碼_lb.Location = New System.Drawing.Point(380, 510)
        Me.群組編碼_lb.Size = New System.Drawing.Size(90, 23)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.TabIndex = 56
        Me.群組編碼_lb.Text = "群組編碼"
        Me.群組編碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.物料原則一_cb.Location = New System.Drawing.Point(906, 510)
        Me.物料原則一_cb.Size = New System.Drawing.Size(70, 23)
        Me.物料原則一_cb.Name = "物料原則一_cb"
        Me.物料原則一_cb.TabIndex = 57
        Me.物料原則一_cb.FormattingEnabled = True
        Me.料號原則_lb.Location = New System.Drawing.Point(810, 510)
        Me.料號原則_lb.Size = New System.Drawing.Size(90, 23)
        Me.料號原則_lb.Name = "料號原則_lb"
        Me.料號原則_lb.TabIndex = 58
        Me.料號原則_lb.Text = "料號原則"
        Me.料號原則_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.物料原則二_cb.Location = New System.Drawing.Point(1004, 510)
        Me.物料原則二_cb.Size = New System.Drawing.Size(90, 23)
        Me.物料原則二_cb.Name = "物料原則二_cb"
        Me.物料原則二_cb.TabIndex = 59
        Me.物料原則二_cb.FormattingEnabled = True
        Me.料號_lb.Location = New System.Drawing.Point(1100, 510)
        Me.料號_lb.Size = New System.Drawing.Size(60, 23)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.TabIndex = 60
        Me.料號_lb.Text = "料號"
        Me.料號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.料號_tb.Location = New System.Drawing.Point(1166, 510)
        Me.料號_tb.Size = New System.Drawing.Size(120, 23)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.TabIndex = 61
        Me.Label12.Location = New System.Drawing.Point(790, 575)
        Me.Label12.Size = New System.Drawing.Size(660, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 62
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Text = "物料規格"
        Me.申請數_lb.Location = New System.Drawing.Point(896, 545)
        Me.申請數_lb.Size = New System.Drawing.Size(90, 23)
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.TabIndex = 63
        Me.申請數_lb.Text = "申請數"
        Me.申請數_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.申請數_nud.Location = New System.Drawing.Point(992, 545)
        Me.申請數_nud.Size = New System.Drawing.Size(90, 23)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.TabIndex = 64
        Me.申請數_nud.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.新增_bt.Location = New System.Drawing.Point(556, 170)
        Me.新增_bt.Size = New System.Drawing.Size(130, 30)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.TabIndex = 65
        Me.新增_bt.Text = "新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        Me.已審核_rb.Location = New System.Drawing.Point(106, 10)
        Me.已審核_rb.Size = New System.Drawing.Size(90, 23)
        Me.已審核_rb.Name = "已審核_rb"
        Me.已審核_rb.TabIndex = 66
        Me.已審核_rb.Text = "已審核"
        Me.已審核_rb.UseVisualStyleBackColor = True
        Me.已審核_lb.Location = New System.Drawing.Point(10, 45)
        Me.已審核_lb.Size = New System.Drawing.Size(360, 23)
        Me.已審核_lb.Name = "已審核_lb"
        Me.已審核_lb.TabIndex = 67
        Me.已審核_lb.Text = "已審核"
        Me.已審核_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.已核准_dgv.Location = New System.Drawing.Point(10, 70)
        Me.已核准_dgv.Size = New System.Drawing.Size(360, 430)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.TabIndex = 68
        Me.已核准_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已核准_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.已核准_dgv.RowTemplate.Height = 24
        Me.複製_bt.Location = New System.Drawing.Point(692, 170)
        Me.複製_bt.Size = New System.Drawing.Size(130, 30)
        Me.複製_bt.Name = "複製_bt"
        Me.複製_bt.TabIndex = 69
        Me.複製_bt.Text = "複製"
        Me.複製_bt.UseVisualStyleBackColor = True
        Me.搜尋_bt.Location = New System.Drawing.Point(1292, 510)
        Me.搜尋_bt.Size = New System.Drawing.Size(80, 30)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.TabIndex = 70
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        Me.庫存量_lb.Location = New System.Drawing.Point(380, 545)
        Me.庫存量_lb.Size = New System.Drawing.Size(90, 23)
        Me.庫存量_lb.Name = "庫存量_lb"
        Me.庫存量_lb.TabIndex = 71
        Me.庫存量_lb.Text = "庫存量"
        Me.庫存量_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.庫存量_tb.Location = New System.Drawing.Point(476, 545)
        Me.庫存量_tb.Size = New System.Drawing.Size(70, 23)
        Me.庫存量_tb.Name = "庫存量_tb"
        Me.庫存量_tb.TabIndex = 72
        Me.最大庫存量_lb.Location = New System.Drawing.Point(552, 545)
        Me.最大庫存量_lb.Size = New System.Drawing.Size(90, 23)
        Me.最大庫存量_lb.Name = "最大庫存量_lb"
        Me.最大庫存量_lb.TabIndex = 73
        Me.最大庫存量_lb.Text = "最大庫存量"
        Me.最大庫存量_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.最大庫存量_tb.Location = New System.Drawing.Point(648, 545)
        Me.最大庫存量_tb.Size = New System.Drawing.Size(70, 23)
        Me.最大庫存量_tb.Name = "最大庫存量_tb"
        Me.最大庫存量_tb.TabIndex = 74
        Me.可申請_lb.Location = New System.Drawing.Point(724, 545)
        Me.可申請_lb.Size = New System.Drawing.Size(90, 23)
        Me.可申請_lb.Name = "可申請_lb"
        Me.可申請_lb.TabIndex = 75
        Me.可申請_lb.Text = "可申請"
        Me.可申請_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.可申請_tb.Location = New System.Drawing.Point(820, 545)
        Me.可申請_tb.Size = New System.Drawing.Size(70, 23)
        Me.可申請_tb.Name = "可申請_tb"
        Me.可申請_tb.TabIndex = 76
        Me.語言_dgv.Location = New System.Drawing.Point(1290, 380)
        Me.語言_dgv.Size = New System.Drawing.Size(160, 100)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.TabIndex = 77
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        Me.大間距_ch.Location = New System.Drawing.Point(530, 10)
        Me.大間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.TabIndex = 78
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.UseVisualStyleBackColor = True
        Me.中間距_ch.Location = New System.Drawing.Point(626, 10)
        Me.中間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.TabIndex = 79
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Location = New System.Drawing.Point(722, 10)
        Me.小間距_ch.Size = New System.Drawing.Size(90, 23)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.TabIndex = 80
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.UseVisualStyleBackColor = True
        Me.小間距_ch.Checked = True
        Me.大間距1_ch.Location = New System.Drawing.Point(1088, 545)
        Me.大間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.TabIndex = 81
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.UseVisualStyleBackColor = True
        Me.中間距1_ch.Location = New System.Drawing.Point(1164, 545)
        Me.中間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.TabIndex = 82
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.UseVisualStyleBackColor = True
        Me.小間距1_ch.Location = New System.Drawing.Point(1240, 545)
        Me.小間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.TabIndex = 83
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.UseVisualStyleBackColor = True
        Me.小間距1_ch.Checked = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1460, 890)
        Me.Controls.Add(Me.未審核_rb)
        Me.Controls.Add(Me.已審核_rb)
        Me.Controls.Add(Me.已作廢_rb)
        Me.Controls.Add(Me.重新整理_bt)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.大間距_ch)
        Me.Controls.Add(Me.中間距_ch)
        Me.Controls.Add(Me.小間距_ch)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.Controls.Add(Me.閃燈_lb)
        Me.Controls.Add(Me.操作_lb)
        Me.Controls.Add(Me.未審核_lb)
        Me.Controls.Add(Me.已審核_lb)
        Me.Controls.Add(Me.已作廢_lb)
        Me.Controls.Add(Me.未核准_dgv)
        Me.Controls.Add(Me.已核准_dgv)
        Me.Controls.Add(Me.作廢清單_dgv)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.主管_dgv)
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
        Me.Controls.Add(Me.Panel1)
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
        Me.Controls.Add(Me.開立建築物料請購單_bt)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.複製_bt)
        Me.Controls.Add(Me.刪除請購單上點選資料_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.申請完成_bt)
        Me.Controls.Add(Me.請購明細_dgv)
        Me.Controls.Add(Me.物料圖_pb)
        Me.Controls.Add(Me.語言_dgv)
        Me.Controls.Add(Me.群組編碼_lb)
        Me.Controls.Add(Me.群組編碼_cb)
        Me.Controls.Add(Me.群組碼_tb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.新群組1_cb)
        Me.Controls.Add(Me.料號原則_lb)
        Me.Controls.Add(Me.物料原則一_cb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.物料原則二_cb)
        Me.Controls.Add(Me.料號_lb)
        Me.Controls.Add(Me.料號_tb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.庫存量_lb)
        Me.Controls.Add(Me.庫存量_tb)
        Me.Controls.Add(Me.最大庫存量_lb)
        Me.Controls.Add(Me.最大庫存量_tb)
        Me.Controls.Add(Me.可申請_lb)
        Me.Controls.Add(Me.可申請_tb)
        Me.Controls.Add(Me.申請數_lb)
        Me.Controls.Add(Me.申請數_nud)
        Me.Controls.Add(Me.大間距1_ch)
        Me.Controls.Add(Me.中間距1_ch)
        Me.Controls.Add(Me.小間距1_ch)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.物料清單_dgv)
        Me.Controls.Add(Me.物料規格_dgv)
        Me.Name = "請購單申請"
        Me.Text = "建築物料請購單申請"
        CType(Me.主管_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料規格_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請購明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.作廢清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.未核准_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.物料圖_pb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.申請數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.已核准_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
