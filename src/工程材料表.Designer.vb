<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 工程材料表
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ds6 = New DataSet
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.縮放2_bt = New System.Windows.Forms.Button()
        Me.合約_dgv = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.客戶名稱_tb = New System.Windows.Forms.ComboBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.工程名稱_英_tb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.立約日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.驗收日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.日期差異_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.工程天數_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.合約工期_nud = New System.Windows.Forms.NumericUpDown()
        Me.已驗收_ch = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.驗收完成_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.保固_cb = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.工程期1_ch = New System.Windows.Forms.ComboBox()
        Me.工程執行主管_lb = New System.Windows.Forms.Label()
        Me.工程執行主管_cb = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.報價明細表_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.日期差異_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.工程天數_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.合約工期_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "關鍵字搜尋"
        '關鍵字搜尋_tb
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(75, 2)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(115, 23)
        Me.關鍵字搜尋_tb.TabIndex = 1
        '查詢_bt
        Me.查詢_bt.Location = New System.Drawing.Point(194, 0)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(40, 28)
        Me.查詢_bt.TabIndex = 2
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "甲方"
        '合約編號1_cb
        Me.合約編號1_cb.Location = New System.Drawing.Point(40, 28)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(150, 24)
        Me.合約編號1_cb.TabIndex = 4
        '縮放2_bt
        Me.縮放2_bt.Location = New System.Drawing.Point(193, 28)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Size = New System.Drawing.Size(39, 28)
        Me.縮放2_bt.TabIndex = 5
        Me.縮放2_bt.Text = "<>"
        Me.縮放2_bt.UseVisualStyleBackColor = True
        '合約_dgv
        Me.合約_dgv.Location = New System.Drawing.Point(4, 58)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.Size = New System.Drawing.Size(232, 618)
        Me.合約_dgv.TabIndex = 6
        Me.合約_dgv.AllowUserToAddRows = False
        Me.合約_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.BackgroundColor = System.Drawing.Color.White
        Me.合約_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約_dgv.RowHeadersWidth = 5
        Me.合約_dgv.RowTemplate.Height = 24
        Me.合約_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.合約_dgv.ReadOnly = True
        Me.合約_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(242, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "合約編號"
        '合約編號_tb
        Me.合約編號_tb.Location = New System.Drawing.Point(335, 7)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New System.Drawing.Size(200, 23)
        Me.合約編號_tb.TabIndex = 8
        Me.合約編號_tb.ReadOnly = True
        'Label372
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(545, 10)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(55, 16)
        Me.Label372.TabIndex = 9
        Me.Label372.Text = "客戶名稱"
        '客戶名稱_tb
        Me.客戶名稱_tb.Location = New System.Drawing.Point(610, 7)
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.Size = New System.Drawing.Size(250, 24)
        Me.客戶名稱_tb.TabIndex = 10
        'Label375
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(242, 38)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(87, 16)
        Me.Label375.TabIndex = 11
        Me.Label375.Text = "工程名稱(中文)"
        '工程名稱_中_tb
        Me.工程名稱_中_tb.Location = New System.Drawing.Point(335, 35)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.Size = New System.Drawing.Size(525, 23)
        Me.工程名稱_中_tb.TabIndex = 12
        'Label378
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(242, 66)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(87, 16)
        Me.Label378.TabIndex = 13
        Me.Label378.Text = "工程名稱(英文)"
        '工程名稱_英_tb
        Me.工程名稱_英_tb.Location = New System.Drawing.Point(335, 63)
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb"
        Me.工程名稱_英_tb.Size = New System.Drawing.Size(525, 23)
        Me.工程名稱_英_tb.TabIndex = 14
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(242, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "立約日期"
        '立約日期_dtp
        Me.立約日期_dtp.Location = New System.Drawing.Point(335, 91)
        Me.立約日期_dtp.Name = "立約日期_dtp"
        Me.立約日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.立約日期_dtp.TabIndex = 16
        Me.立約日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.立約日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        'Label414
        Me.Label414.AutoSize = True
        Me.Label414.Location = New System.Drawing.Point(475, 94)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(55, 16)
        Me.Label414.TabIndex = 17
        Me.Label414.Text = "驗收日期"
        '驗收日期_dtp
        Me.驗收日期_dtp.Location = New System.Drawing.Point(545, 91)
        Me.驗收日期_dtp.Name = "驗收日期_dtp"
        Me.驗收日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.驗收日期_dtp.TabIndex = 18
        Me.驗收日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.驗收日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(685, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "日期差異"
        '日期差異_nud
        Me.日期差異_nud.Location = New System.Drawing.Point(750, 91)
        Me.日期差異_nud.Name = "日期差異_nud"
        Me.日期差異_nud.Size = New System.Drawing.Size(110, 23)
        Me.日期差異_nud.TabIndex = 20
        Me.日期差異_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.日期差異_nud.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(242, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "工程天數"
        '工程天數_nud
        Me.工程天數_nud.Location = New System.Drawing.Point(335, 119)
        Me.工程天數_nud.Name = "工程天數_nud"
        Me.工程天數_nud.Size = New System.Drawing.Size(90, 23)
        Me.工程天數_nud.TabIndex = 22
        Me.工程天數_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.工程天數_nud.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(435, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "合約工期"
        '合約工期_nud
        Me.合約工期_nud.Location = New System.Drawing.Point(500, 119)
        Me.合約工期_nud.Name = "合約工期_nud"
        Me.合約工期_nud.Size = New System.Drawing.Size(90, 23)
        Me.合約工期_nud.TabIndex = 24
        Me.合約工期_nud.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        '已驗收_ch
        Me.已驗收_ch.AutoSize = True
        Me.已驗收_ch.Location = New System.Drawing.Point(600, 121)
        Me.已驗收_ch.Name = "已驗收_ch"
        Me.已驗收_ch.Size = New System.Drawing.Size(62, 20)
        Me.已驗收_ch.TabIndex = 25
        Me.已驗收_ch.Text = "已驗收"
        Me.已驗收_ch.UseVisualStyleBackColor = True
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(670, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "驗收完成"
        '驗收完成_dtp
        Me.驗收完成_dtp.Location = New System.Drawing.Point(730, 119)
        Me.驗收完成_dtp.Name = "驗收完成_dtp"
        Me.驗收完成_dtp.Size = New System.Drawing.Size(130, 23)
        Me.驗收完成_dtp.TabIndex = 27
        Me.驗收完成_dtp.CustomFormat = "yyyy/MM/dd"
        Me.驗收完成_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(242, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "保固期限"
        '保固_cb
        Me.保固_cb.Location = New System.Drawing.Point(335, 147)
        Me.保固_cb.Name = "保固_cb"
        Me.保固_cb.Size = New System.Drawing.Size(130, 24)
        Me.保固_cb.TabIndex = 29
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(475, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "驗收備註"
        '備註_tb
        Me.備註_tb.Location = New System.Drawing.Point(545, 147)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(315, 23)
        Me.備註_tb.TabIndex = 31
        'Panel1
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.工程期1_ch)
        Me.Panel1.Controls.Add(Me.工程執行主管_lb)
        Me.Panel1.Controls.Add(Me.工程執行主管_cb)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Location = New System.Drawing.Point(880, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(390, 125)
        Me.Panel1.TabIndex = 32
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 16)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "工程期數"
        '工程期1_ch
        Me.工程期1_ch.Location = New System.Drawing.Point(100, 9)
        Me.工程期1_ch.Name = "工程期1_ch"
        Me.工程期1_ch.Size = New System.Drawing.Size(100, 24)
        Me.工程期1_ch.TabIndex = 34
        Me.工程期1_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        '工程執行主管_lb
        Me.工程執行主管_lb.AutoSize = True
        Me.工程執行主管_lb.Location = New System.Drawing.Point(10, 44)
        Me.工程執行主管_lb.Name = "工程執行主管_lb"
        Me.工程執行主管_lb.Size = New System.Drawing.Size(79, 16)
        Me.工程執行主管_lb.TabIndex = 35
        Me.工程執行主管_lb.Text = "工程執行主管"
        '工程執行主管_cb
        Me.工程執行主管_cb.Location = New System.Drawing.Point(100, 41)
        Me.工程執行主管_cb.Name = "工程執行主管_cb"
        Me.工程執行主管_cb.Size = New System.Drawing.Size(150, 24)
        Me.工程執行主管_cb.TabIndex = 36
        'PictureBox1
        Me.PictureBox1.Location = New System.Drawing.Point(270, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        'PictureBox2
        Me.PictureBox2.Location = New System.Drawing.Point(326, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 38
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(242, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 16)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "材料明細"
        '詳細資料2_ch
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(320, 178)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Size = New System.Drawing.Size(75, 20)
        Me.詳細資料2_ch.TabIndex = 40
        Me.詳細資料2_ch.Text = "詳細資料"
        Me.詳細資料2_ch.UseVisualStyleBackColor = True
        '列印_bt
        Me.列印_bt.Location = New System.Drawing.Point(1180, 150)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(83, 40)
        Me.列印_bt.TabIndex = 41
        Me.列印_bt.Text = "列印"
        Me.列印_bt.UseVisualStyleBackColor = True
        Me.列印_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '報價明細表_dgv
        Me.報價明細表_dgv.Location = New System.Drawing.Point(242, 202)
        Me.報價明細表_dgv.Name = "報價明細表_dgv"
        Me.報價明細表_dgv.Size = New System.Drawing.Size(1030, 474)
        Me.報價明細表_dgv.TabIndex = 42
        Me.報價明細表_dgv.AllowUserToAddRows = False
        Me.報價明細表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報價明細表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.報價明細表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.報價明細表_dgv.RowHeadersWidth = 5
        Me.報價明細表_dgv.RowTemplate.Height = 24
        Me.報價明細表_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '工程材料表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 680)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.關鍵字搜尋_tb)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Controls.Add(Me.縮放2_bt)
        Me.Controls.Add(Me.合約_dgv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.合約編號_tb)
        Me.Controls.Add(Me.Label372)
        Me.Controls.Add(Me.客戶名稱_tb)
        Me.Controls.Add(Me.Label375)
        Me.Controls.Add(Me.工程名稱_中_tb)
        Me.Controls.Add(Me.Label378)
        Me.Controls.Add(Me.工程名稱_英_tb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.立約日期_dtp)
        Me.Controls.Add(Me.Label414)
        Me.Controls.Add(Me.驗收日期_dtp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.日期差異_nud)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.工程天數_nud)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.合約工期_nud)
        Me.Controls.Add(Me.已驗收_ch)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.驗收完成_dtp)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.保固_cb)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.備註_tb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.報價明細表_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.KeyPreview = True
        Me.Name = "工程材料表"
        Me.Text = "工程材料表"
        CType(Me.合約_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.日期差異_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.工程天數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.合約工期_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報價明細表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
