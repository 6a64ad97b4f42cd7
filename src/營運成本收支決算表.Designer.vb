Partial Class 營運成本收支決算表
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
        Me.財務決算表_lb = New System.Windows.Forms.Label()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.重新整理_bt = New System.Windows.Forms.Button()
        Me.全部資料合併計算_bt = New System.Windows.Forms.Button()
        Me.主表_dgv = New System.Windows.Forms.DataGridView()
        Me.新增資本_lb = New System.Windows.Forms.Label()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.收入合計_lb = New System.Windows.Forms.Label()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.支出合計_lb = New System.Windows.Forms.Label()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.上月結存_lb = New System.Windows.Forms.Label()
        Me.本月結存_lb = New System.Windows.Forms.Label()
        Me.損益_lb = New System.Windows.Forms.Label()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.匯差_lb = New System.Windows.Forms.Label()
        Me.月1_lb = New System.Windows.Forms.Label()
        Me.月1_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.月2_lb = New System.Windows.Forms.Label()
        Me.月2_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.月3_lb = New System.Windows.Forms.Label()
        Me.月3_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.月4_lb = New System.Windows.Forms.Label()
        Me.月4_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.月5_lb = New System.Windows.Forms.Label()
        Me.月5_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.月6_lb = New System.Windows.Forms.Label()
        Me.月6_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.月7_lb = New System.Windows.Forms.Label()
        Me.月7_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.月8_lb = New System.Windows.Forms.Label()
        Me.月8_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.月9_lb = New System.Windows.Forms.Label()
        Me.月9_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.月10_lb = New System.Windows.Forms.Label()
        Me.月10_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.月11_lb = New System.Windows.Forms.Label()
        Me.月11_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.月12_lb = New System.Windows.Forms.Label()
        Me.月12_dgv = New System.Windows.Forms.DataGridView()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.主表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月3_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月4_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月5_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月6_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月7_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月8_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月9_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月10_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月11_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月12_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.財務決算表_lb.AutoSize = True
        Me.財務決算表_lb.Location = New System.Drawing.Point(10, 16)
        Me.財務決算表_lb.Name = "財務決算表_lb"
        Me.財務決算表_lb.TabIndex = 0
        Me.財務決算表_lb.Text = "財務決算表"
        Me.年份_cb.Location = New System.Drawing.Point(120, 12)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(100, 20)
        Me.年份_cb.TabIndex = 1
        Me.重新整理_bt.Location = New System.Drawing.Point(230, 10)
        Me.重新整理_bt.Name = "重新整理_bt"
        Me.重新整理_bt.Size = New System.Drawing.Size(100, 25)
        Me.重新整理_bt.TabIndex = 2
        Me.重新整理_bt.UseVisualStyleBackColor = True
        Me.重新整理_bt.Text = "重新整理"
        Me.全部資料合併計算_bt.Location = New System.Drawing.Point(340, 10)
        Me.全部資料合併計算_bt.Name = "全部資料合併計算_bt"
        Me.全部資料合併計算_bt.Size = New System.Drawing.Size(150, 25)
        Me.全部資料合併計算_bt.TabIndex = 3
        Me.全部資料合併計算_bt.UseVisualStyleBackColor = True
        Me.全部資料合併計算_bt.Text = "全部資料合併計算"
        Me.主表_dgv.Location = New System.Drawing.Point(10, 45)
        Me.主表_dgv.Name = "主表_dgv"
        Me.主表_dgv.Size = New System.Drawing.Size(560, 480)
        Me.主表_dgv.TabIndex = 4
        Me.主表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.主表_dgv.RowTemplate.Height = 24
        Me.新增資本_lb.AutoSize = True
        Me.新增資本_lb.Location = New System.Drawing.Point(330, 539)
        Me.新增資本_lb.Name = "新增資本_lb"
        Me.新增資本_lb.TabIndex = 5
        Me.新增資本_lb.Text = "新增資本"
        Me.TextBox61.Location = New System.Drawing.Point(450, 535)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(120, 22)
        Me.TextBox61.TabIndex = 6
        Me.收入合計_lb.AutoSize = True
        Me.收入合計_lb.Location = New System.Drawing.Point(330, 565)
        Me.收入合計_lb.Name = "收入合計_lb"
        Me.收入合計_lb.TabIndex = 7
        Me.收入合計_lb.Text = "收入合計"
        Me.TextBox62.Location = New System.Drawing.Point(450, 561)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(120, 22)
        Me.TextBox62.TabIndex = 8
        Me.支出合計_lb.AutoSize = True
        Me.支出合計_lb.Location = New System.Drawing.Point(330, 591)
        Me.支出合計_lb.Name = "支出合計_lb"
        Me.支出合計_lb.TabIndex = 9
        Me.支出合計_lb.Text = "支出合計"
        Me.TextBox63.Location = New System.Drawing.Point(450, 587)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(120, 22)
        Me.TextBox63.TabIndex = 10
        Me.上月結存_lb.AutoSize = True
        Me.上月結存_lb.Location = New System.Drawing.Point(330, 617)
        Me.上月結存_lb.Name = "上月結存_lb"
        Me.上月結存_lb.TabIndex = 11
        Me.上月結存_lb.Text = "上月結存"
        Me.本月結存_lb.AutoSize = True
        Me.本月結存_lb.Location = New System.Drawing.Point(330, 643)
        Me.本月結存_lb.Name = "本月結存_lb"
        Me.本月結存_lb.TabIndex = 12
        Me.本月結存_lb.Text = "本月結存"
        Me.損益_lb.AutoSize = True
        Me.損益_lb.Location = New System.Drawing.Point(330, 669)
        Me.損益_lb.Name = "損益_lb"
        Me.損益_lb.TabIndex = 13
        Me.損益_lb.Text = "損益"
        Me.TextBox64.Location = New System.Drawing.Point(450, 665)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(120, 22)
        Me.TextBox64.TabIndex = 14
        Me.匯差_lb.AutoSize = True
        Me.匯差_lb.Location = New System.Drawing.Point(330, 695)
        Me.匯差_lb.Name = "匯差_lb"
        Me.匯差_lb.TabIndex = 15
        Me.匯差_lb.Text = "匯差"
        Me.月1_lb.AutoSize = True
        Me.月1_lb.Location = New System.Drawing.Point(580, 28)
        Me.月1_lb.Name = "月1_lb"
        Me.月1_lb.TabIndex = 16
        Me.月1_lb.Text = "1月"
        Me.月1_dgv.Location = New System.Drawing.Point(580, 45)
        Me.月1_dgv.Name = "月1_dgv"
        Me.月1_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月1_dgv.TabIndex = 17
        Me.月1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月1_dgv.RowTemplate.Height = 24
        Me.TextBox1.Location = New System.Drawing.Point(580, 535)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(150, 22)
        Me.TextBox1.TabIndex = 18
        Me.TextBox2.Location = New System.Drawing.Point(580, 561)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(150, 22)
        Me.TextBox2.TabIndex = 19
        Me.TextBox3.Location = New System.Drawing.Point(580, 587)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 22)
        Me.TextBox3.TabIndex = 20
        Me.TextBox30.Location = New System.Drawing.Point(580, 613)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(150, 22)
        Me.TextBox30.TabIndex = 21
        Me.TextBox4.Location = New System.Drawing.Point(580, 639)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(150, 22)
        Me.TextBox4.TabIndex = 22
        Me.TextBox76.Location = New System.Drawing.Point(580, 665)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(150, 22)
        Me.TextBox76.TabIndex = 23
        Me.TextBox88.Location = New System.Drawing.Point(580, 691)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(150, 22)
        Me.TextBox88.TabIndex = 24
        Me.月2_lb.AutoSize = True
        Me.月2_lb.Location = New System.Drawing.Point(735, 28)
        Me.月2_lb.Name = "月2_lb"
        Me.月2_lb.TabIndex = 25
        Me.月2_lb.Text = "2月"
        Me.月2_dgv.Location = New System.Drawing.Point(735, 45)
        Me.月2_dgv.Name = "月2_dgv"
        Me.月2_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月2_dgv.TabIndex = 26
        Me.月2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月2_dgv.RowTemplate.Height = 24
        Me.TextBox5.Location = New System.Drawing.Point(735, 535)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(150, 22)
        Me.TextBox5.TabIndex = 27
        Me.TextBox6.Location = New System.Drawing.Point(735, 561)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(150, 22)
        Me.TextBox6.TabIndex = 28
        Me.TextBox7.Location = New System.Drawing.Point(735, 587)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(150, 22)
        Me.TextBox7.TabIndex = 29
        Me.TextBox29.Location = New System.Drawing.Point(735, 613)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(150, 22)
        Me.TextBox29.TabIndex = 30
        Me.TextBox8.Location = New System.Drawing.Point(735, 639)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(150, 22)
        Me.TextBox8.TabIndex = 31
        Me.TextBox75.Location = New System.Drawing.Point(735, 665)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(150, 22)
        Me.TextBox75.TabIndex = 32
        Me.TextBox87.Location = New System.Drawing.Point(735, 691)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(150, 22)
        Me.TextBox87.TabIndex = 33
        Me.月3_lb.AutoSize = True
        Me.月3_lb.Location = New System.Drawing.Point(890, 28)
        Me.月3_lb.Name = "月3_lb"
        Me.月3_lb.TabIndex = 34
        Me.月3_lb.Text = "3月"
        Me.月3_dgv.Location = New System.Drawing.Point(890, 45)
        Me.月3_dgv.Name = "月3_dgv"
        Me.月3_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月3_dgv.TabIndex = 35
        Me.月3_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月3_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月3_dgv.RowTemplate.Height = 24
        Me.TextBox9.Location = New System.Drawing.Point(890, 535)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(150, 22)
        Me.TextBox9.TabIndex = 36
        Me.TextBox10.Location = New System.Drawing.Point(890, 561)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(150, 22)
        Me.TextBox10.TabIndex = 37
        Me.TextBox11.Location = New System.Drawing.Point(890, 587)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(150, 22)
        Me.TextBox11.TabIndex = 38
        Me.TextBox28.Location = New System.Drawing.Point(890, 613)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(150, 22)
        Me.TextBox28.TabIndex = 39
        Me.TextBox12.Location = New System.Drawing.Point(890, 639)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(150, 22)
        Me.TextBox12.TabIndex = 40
        Me.TextBox74.Location = New System.Drawing.Point(890, 665)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(150, 22)
        Me.TextBox74.TabIndex = 41
        Me.TextBox86.Location = New System.Drawing.Point(890, 691)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(150, 22)
        Me.TextBox86.TabIndex = 42
        Me.月4_lb.AutoSize = True
        Me.月4_lb.Location = New System.Drawing.Point(1045, 28)
        Me.月4_lb.Name = "月4_lb"
        Me.月4_lb.TabIndex = 43
        Me.月4_lb.Text = "4月"
        Me.月4_dgv.Location = New System.Drawing.Point(1045, 45)
        Me.月4_dgv.Name = "月4_dgv"
        Me.月4_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月4_dgv.TabIndex = 44
        Me.月4_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月4_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月4_dgv.RowTemplate.Height = 24
        Me.TextBox13.Location = New System.Drawing.Point(1045, 535)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(150, 22)
        Me.TextBox13.TabIndex = 45
        Me.TextBox14.Location = New System.Drawing.Point(1045, 561)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(150, 22)
        Me.TextBox14.TabIndex = 46
        Me.TextBox15.Location = New System.Drawing.Point(1045, 587)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(150, 22)
        Me.TextBox15.TabIndex = 47
        Me.TextBox27.Location = New System.Drawing.Point(1045, 613)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(150, 22)
        Me.TextBox27.TabIndex = 48
        Me.TextBox16.Location = New System.Drawing.Point(1045, 639)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(150, 22)
        Me.TextBox16.TabIndex = 49
        Me.TextBox73.Location = New System.Drawing.Point(1045, 665)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(150, 22)
        Me.TextBox73.TabIndex = 50
        Me.TextBox85.Location = New System.Drawing.Point(1045, 691)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(150, 22)
        Me.TextBox85.TabIndex = 51
        Me.月5_lb.AutoSize = True
        Me.月5_lb.Location = New System.Drawing.Point(1200, 28)
        Me.月5_lb.Name = "月5_lb"
        Me.月5_lb.TabIndex = 52
        Me.月5_lb.Text = "5月"
        Me.月5_dgv.Location = New System.Drawing.Point(1200, 45)
        Me.月5_dgv.Name = "月5_dgv"
        Me.月5_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月5_dgv.TabIndex = 53
        Me.月5_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月5_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月5_dgv.RowTemplate.Height = 24
        Me.TextBox17.Location = New System.Drawing.Point(1200, 535)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(150, 22)
        Me.TextBox17.TabIndex = 54
        Me.TextBox18.Location = New System.Drawing.Point(1200, 561)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(150, 22)
        Me.TextBox18.TabIndex = 55
        Me.TextBox19.Location = New System.Drawing.Point(1200, 587)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(150, 22)
        Me.TextBox19.TabIndex = 56
        Me.TextBox26.Location = New System.Drawing.Point(1200, 613)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(150, 22)
        Me.TextBox26.TabIndex = 57
        Me.TextBox20.Location = New System.Drawing.Point(1200, 639)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(150, 22)
        Me.TextBox20.TabIndex = 58
        Me.TextBox72.Location = New System.Drawing.Point(1200, 665)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(150, 22)
        Me.TextBox72.TabIndex = 59
        Me.TextBox84.Location = New System.Drawing.Point(1200, 691)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(150, 22)
        Me.TextBox84.TabIndex = 60
        Me.月6_lb.AutoSize = True
        Me.月6_lb.Location = New System.Drawing.Point(1355, 28)
        Me.月6_lb.Name = "月6_lb"
        Me.月6_lb.TabIndex = 61
        Me.月6_lb.Text = "6月"
        Me.月6_dgv.Location = New System.Drawing.Point(1355, 45)
        Me.月6_dgv.Name = "月6_dgv"
        Me.月6_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月6_dgv.TabIndex = 62
        Me.月6_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月6_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月6_dgv.RowTemplate.Height = 24
        Me.TextBox21.Location = New System.Drawing.Point(1355, 535)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(150, 22)
        Me.TextBox21.TabIndex = 63
        Me.TextBox22.Location = New System.Drawing.Point(1355, 561)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(150, 22)
        Me.TextBox22.TabIndex = 64
        Me.TextBox23.Location = New System.Drawing.Point(1355, 587)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(150, 22)
        Me.TextBox23.TabIndex = 65
        Me.TextBox25.Location = New System.Drawing.Point(1355, 613)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(150, 22)
        Me.TextBox25.TabIndex = 66
        Me.TextBox24.Location = New System.Drawing.Point(1355, 639)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(150, 22)
        Me.TextBox24.TabIndex = 67
        Me.TextBox71.Location = New System.Drawing.Point(1355, 665)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(150, 22)
        Me.TextBox71.TabIndex = 68
        Me.TextBox83.Location = New System.Drawing.Point(1355, 691)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(150, 22)
        Me.TextBox83.TabIndex = 69
        Me.月7_lb.AutoSize = True
        Me.月7_lb.Location = New System.Drawing.Point(1510, 28)
        Me.月7_lb.Name = "月7_lb"
        Me.月7_lb.TabIndex = 70
        Me.月7_lb.Text = "7月"
        Me.月7_dgv.Location = New System.Drawing.Point(1510, 45)
        Me.月7_dgv.Name = "月7_dgv"
        Me.月7_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月7_dgv.TabIndex = 71
        Me.月7_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月7_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月7_dgv.RowTemplate.Height = 24
        Me.TextBox35.Location = New System.Drawing.Point(1510, 535)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(150, 22)
        Me.TextBox35.TabIndex = 72
        Me.TextBox34.Location = New System.Drawing.Point(1510, 561)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(150, 22)
        Me.TextBox34.TabIndex = 73
        Me.TextBox33.Location = New System.Drawing.Point(1510, 587)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(150, 22)
        Me.TextBox33.TabIndex = 74
        Me.TextBox31.Location = New System.Drawing.Point(1510, 613)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(150, 22)
        Me.TextBox31.TabIndex = 75
        Me.TextBox32.Location = New System.Drawing.Point(1510, 639)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(150, 22)
        Me.TextBox32.TabIndex = 76
        Me.TextBox70.Location = New System.Drawing.Point(1510, 665)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(150, 22)
        Me.TextBox70.TabIndex = 77
        Me.TextBox82.Location = New System.Drawing.Point(1510, 691)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(150, 22)
        Me.TextBox82.TabIndex = 78
        Me.月8_lb.AutoSize = True
        Me.月8_lb.Location = New System.Drawing.Point(1665, 28)
        Me.月8_lb.Name = "月8_lb"
        Me.月8_lb.TabIndex = 79
        Me.月8_lb.Text = "8月"
        Me.月8_dgv.Location = New System.Drawing.Point(1665, 45)
        Me.月8_dgv.Name = "月8_dgv"
        Me.月8_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月8_dgv.TabIndex = 80
        Me.月8_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月8_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月8_dgv.RowTemplate.Height = 24
        Me.TextBox40.Location = New System.Drawing.Point(1665, 535)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(150, 22)
        Me.TextBox40.TabIndex = 81
        Me.TextBox39.Location = New System.Drawing.Point(1665, 561)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(150, 22)
        Me.TextBox39.TabIndex = 82
        Me.TextBox38.Location = New System.Drawing.Point(1665, 587)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(150, 22)
        Me.TextBox38.TabIndex = 83
        Me.TextBox36.Location = New System.Drawing.Point(1665, 613)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(150, 22)
        Me.TextBox36.TabIndex = 84
        Me.TextBox37.Location = New System.Drawing.Point(1665, 639)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(150, 22)
        Me.TextBox37.TabIndex = 85
        Me.TextBox69.Location = New System.Drawing.Point(1665, 665)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(150, 22)
        Me.TextBox69.TabIndex = 86
        Me.TextBox81.Location = New System.Drawing.Point(1665, 691)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(150, 22)
        Me.TextBox81.TabIndex = 87
        Me.月9_lb.AutoSize = True
        Me.月9_lb.Location = New System.Drawing.Point(1820, 28)
        Me.月9_lb.Name = "月9_lb"
        Me.月9_lb.TabIndex = 88
        Me.月9_lb.Text = "9月"
        Me.月9_dgv.Location = New System.Drawing.Point(1820, 45)
        Me.月9_dgv.Name = "月9_dgv"
        Me.月9_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月9_dgv.TabIndex = 89
        Me.月9_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月9_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月9_dgv.RowTemplate.Height = 24
        Me.TextBox45.Location = New System.Drawing.Point(1820, 535)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(150, 22)
        Me.TextBox45.TabIndex = 90
        Me.TextBox44.Location = New System.Drawing.Point(1820, 561)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(150, 22)
        Me.TextBox44.TabIndex = 91
        Me.TextBox43.Location = New System.Drawing.Point(1820, 587)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(150, 22)
        Me.TextBox43.TabIndex = 92
        Me.TextBox41.Location = New System.Drawing.Point(1820, 613)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(150, 22)
        Me.TextBox41.TabIndex = 93
        Me.TextBox42.Location = New System.Drawing.Point(1820, 639)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(150, 22)
        Me.TextBox42.TabIndex = 94
        Me.TextBox68.Location = New System.Drawing.Point(1820, 665)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(150, 22)
        Me.TextBox68.TabIndex = 95
        Me.TextBox80.Location = New System.Drawing.Point(1820, 691)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(150, 22)
        Me.TextBox80.TabIndex = 96
        Me.月10_lb.AutoSize = True
        Me.月10_lb.Location = New System.Drawing.Point(1975, 28)
        Me.月10_lb.Name = "月10_lb"
        Me.月10_lb.TabIndex = 97
        Me.月10_lb.Text = "10月"
        Me.月10_dgv.Location = New System.Drawing.Point(1975, 45)
        Me.月10_dgv.Name = "月10_dgv"
        Me.月10_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月10_dgv.TabIndex = 98
        Me.月10_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月10_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月10_dgv.RowTemplate.Height = 24
        Me.TextBox50.Location = New System.Drawing.Point(1975, 535)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(150, 22)
        Me.TextBox50.TabIndex = 99
        Me.TextBox49.Location = New System.Drawing.Point(1975, 561)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(150, 22)
        Me.TextBox49.TabIndex = 100
        Me.TextBox48.Location = New System.Drawing.Point(1975, 587)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(150, 22)
        Me.TextBox48.TabIndex = 101
        Me.TextBox46.Location = New System.Drawing.Point(1975, 613)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(150, 22)
        Me.TextBox46.TabIndex = 102
        Me.TextBox47.Location = New System.Drawing.Point(1975, 639)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(150, 22)
        Me.TextBox47.TabIndex = 103
        Me.TextBox67.Location = New System.Drawing.Point(1975, 665)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(150, 22)
        Me.TextBox67.TabIndex = 104
        Me.TextBox79.Location = New System.Drawing.Point(1975, 691)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(150, 22)
        Me.TextBox79.TabIndex = 105
        Me.月11_lb.AutoSize = True
        Me.月11_lb.Location = New System.Drawing.Point(2130, 28)
        Me.月11_lb.Name = "月11_lb"
        Me.月11_lb.TabIndex = 106
        Me.月11_lb.Text = "11月"
        Me.月11_dgv.Location = New System.Drawing.Point(2130, 45)
        Me.月11_dgv.Name = "月11_dgv"
        Me.月11_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月11_dgv.TabIndex = 107
        Me.月11_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月11_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月11_dgv.RowTemplate.Height = 24
        Me.TextBox55.Location = New System.Drawing.Point(2130, 535)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(150, 22)
        Me.TextBox55.TabIndex = 108
        Me.TextBox54.Location = New System.Drawing.Point(2130, 561)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(150, 22)
        Me.TextBox54.TabIndex = 109
        Me.TextBox53.Location = New System.Drawing.Point(2130, 587)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(150, 22)
        Me.TextBox53.TabIndex = 110
        Me.TextBox51.Location = New System.Drawing.Point(2130, 613)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(150, 22)
        Me.TextBox51.TabIndex = 111
        Me.TextBox52.Location = New System.Drawing.Point(2130, 639)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(150, 22)
        Me.TextBox52.TabIndex = 112
        Me.TextBox66.Location = New System.Drawing.Point(2130, 665)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(150, 22)
        Me.TextBox66.TabIndex = 113
        Me.TextBox78.Location = New System.Drawing.Point(2130, 691)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(150, 22)
        Me.TextBox78.TabIndex = 114
        Me.月12_lb.AutoSize = True
        Me.月12_lb.Location = New System.Drawing.Point(2285, 28)
        Me.月12_lb.Name = "月12_lb"
        Me.月12_lb.TabIndex = 115
        Me.月12_lb.Text = "12月"
        Me.月12_dgv.Location = New System.Drawing.Point(2285, 45)
        Me.月12_dgv.Name = "月12_dgv"
        Me.月12_dgv.Size = New System.Drawing.Size(150, 480)
        Me.月12_dgv.TabIndex = 116
        Me.月12_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月12_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月12_dgv.RowTemplate.Height = 24
        Me.TextBox60.Location = New System.Drawing.Point(2285, 535)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(150, 22)
        Me.TextBox60.TabIndex = 117
        Me.TextBox59.Location = New System.Drawing.Point(2285, 561)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(150, 22)
        Me.TextBox59.TabIndex = 118
        Me.TextBox58.Location = New System.Drawing.Point(2285, 587)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(150, 22)
        Me.TextBox58.TabIndex = 119
        Me.TextBox56.Location = New System.Drawing.Point(2285, 613)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(150, 22)
        Me.TextBox56.TabIndex = 120
        Me.TextBox57.Location = New System.Drawing.Point(2285, 639)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(150, 22)
        Me.TextBox57.TabIndex = 121
        Me.TextBox65.Location = New System.Drawing.Point(2285, 665)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(150, 22)
        Me.TextBox65.TabIndex = 122
        Me.TextBox77.Location = New System.Drawing.Point(2285, 691)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(150, 22)
        Me.TextBox77.TabIndex = 123
        Me.語言_dgv.Location = New System.Drawing.Point(10, 720)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(60, 20)
        Me.語言_dgv.TabIndex = 124
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        '
        '營運成本收支決算表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 760)
        Me.Controls.Add(Me.語言_dgv)
        Me.Controls.Add(Me.TextBox77)
        Me.Controls.Add(Me.TextBox65)
        Me.Controls.Add(Me.TextBox57)
        Me.Controls.Add(Me.TextBox56)
        Me.Controls.Add(Me.TextBox58)
        Me.Controls.Add(Me.TextBox59)
        Me.Controls.Add(Me.TextBox60)
        Me.Controls.Add(Me.月12_dgv)
        Me.Controls.Add(Me.月12_lb)
        Me.Controls.Add(Me.TextBox78)
        Me.Controls.Add(Me.TextBox66)
        Me.Controls.Add(Me.TextBox52)
        Me.Controls.Add(Me.TextBox51)
        Me.Controls.Add(Me.TextBox53)
        Me.Controls.Add(Me.TextBox54)
        Me.Controls.Add(Me.TextBox55)
        Me.Controls.Add(Me.月11_dgv)
        Me.Controls.Add(Me.月11_lb)
        Me.Controls.Add(Me.TextBox79)
        Me.Controls.Add(Me.TextBox67)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.TextBox48)
        Me.Controls.Add(Me.TextBox49)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.月10_dgv)
        Me.Controls.Add(Me.月10_lb)
        Me.Controls.Add(Me.TextBox80)
        Me.Controls.Add(Me.TextBox68)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.月9_dgv)
        Me.Controls.Add(Me.月9_lb)
        Me.Controls.Add(Me.TextBox81)
        Me.Controls.Add(Me.TextBox69)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.月8_dgv)
        Me.Controls.Add(Me.月8_lb)
        Me.Controls.Add(Me.TextBox82)
        Me.Controls.Add(Me.TextBox70)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.TextBox35)
        Me.Controls.Add(Me.月7_dgv)
        Me.Controls.Add(Me.月7_lb)
        Me.Controls.Add(Me.TextBox83)
        Me.Controls.Add(Me.TextBox71)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.月6_dgv)
        Me.Controls.Add(Me.月6_lb)
        Me.Controls.Add(Me.TextBox84)
        Me.Controls.Add(Me.TextBox72)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.月5_dgv)
        Me.Controls.Add(Me.月5_lb)
        Me.Controls.Add(Me.TextBox85)
        Me.Controls.Add(Me.TextBox73)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.月4_dgv)
        Me.Controls.Add(Me.月4_lb)
        Me.Controls.Add(Me.TextBox86)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.月3_dgv)
        Me.Controls.Add(Me.月3_lb)
        Me.Controls.Add(Me.TextBox87)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.月2_dgv)
        Me.Controls.Add(Me.月2_lb)
        Me.Controls.Add(Me.TextBox88)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.月1_dgv)
        Me.Controls.Add(Me.月1_lb)
        Me.Controls.Add(Me.匯差_lb)
        Me.Controls.Add(Me.TextBox64)
        Me.Controls.Add(Me.損益_lb)
        Me.Controls.Add(Me.本月結存_lb)
        Me.Controls.Add(Me.上月結存_lb)
        Me.Controls.Add(Me.TextBox63)
        Me.Controls.Add(Me.支出合計_lb)
        Me.Controls.Add(Me.TextBox62)
        Me.Controls.Add(Me.收入合計_lb)
        Me.Controls.Add(Me.TextBox61)
        Me.Controls.Add(Me.新增資本_lb)
        Me.Controls.Add(Me.主表_dgv)
        Me.Controls.Add(Me.全部資料合併計算_bt)
        Me.Controls.Add(Me.重新整理_bt)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.財務決算表_lb)
        Me.Name = "營運成本收支決算表"
        Me.Text = "營運成本收支決算表"
        CType(Me.主表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月3_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月4_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月5_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月6_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月7_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月8_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月9_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月10_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月11_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月12_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
