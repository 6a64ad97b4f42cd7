Partial Public Class 系統使用者管理
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.帳號_tb = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.部門_cb = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.處別_cb = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.課別_cb = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.組別_cb = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.職稱_cb = New System.Windows.Forms.ComboBox()
        Me.級別_cb = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NAS帳號_tb = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NAS密碼_tb = New System.Windows.Forms.TextBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.確認新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.顯示密碼_bt = New System.Windows.Forms.Button()
        Me.隱藏密碼_bt = New System.Windows.Forms.Button()
        Me.導出_bt = New System.Windows.Forms.Button()
        Me.修改1_bt = New System.Windows.Forms.Button()
        Me.指定預設權限_bt = New System.Windows.Forms.Button()
        Me.預設權限_dgv = New System.Windows.Forms.DataGridView()
        Me.系統權限 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox84 = New System.Windows.Forms.CheckBox()
        Me.CheckBox87 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.CheckBox112 = New System.Windows.Forms.CheckBox()
        Me.CheckBox113 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.CheckBox117 = New System.Windows.Forms.CheckBox()
        Me.CheckBox118 = New System.Windows.Forms.CheckBox()
        Me.CheckBox119 = New System.Windows.Forms.CheckBox()
        Me.CheckBox120 = New System.Windows.Forms.CheckBox()
        Me.CheckBox121 = New System.Windows.Forms.CheckBox()
        Me.CheckBox122 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox73 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.CheckBox57 = New System.Windows.Forms.CheckBox()
        Me.CheckBox58 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.CheckBox75 = New System.Windows.Forms.CheckBox()
        Me.CheckBox76 = New System.Windows.Forms.CheckBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.CheckBox79 = New System.Windows.Forms.CheckBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.CheckBox81 = New System.Windows.Forms.CheckBox()
        Me.CheckBox82 = New System.Windows.Forms.CheckBox()
        Me.CheckBox83 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.CheckBox93 = New System.Windows.Forms.CheckBox()
        Me.CheckBox94 = New System.Windows.Forms.CheckBox()
        Me.CheckBox95 = New System.Windows.Forms.CheckBox()
        Me.CheckBox96 = New System.Windows.Forms.CheckBox()
        Me.CheckBox97 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.CheckBox106 = New System.Windows.Forms.CheckBox()
        Me.CheckBox110 = New System.Windows.Forms.CheckBox()
        Me.CheckBox114 = New System.Windows.Forms.CheckBox()
        Me.CheckBox115 = New System.Windows.Forms.CheckBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox98 = New System.Windows.Forms.CheckBox()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.CheckBox107 = New System.Windows.Forms.CheckBox()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.CheckBox109 = New System.Windows.Forms.CheckBox()
        Me.CheckBox116 = New System.Windows.Forms.CheckBox()
        Me.CheckBox123 = New System.Windows.Forms.CheckBox()
        Me.CheckBox124 = New System.Windows.Forms.CheckBox()
        Me.CheckBox125 = New System.Windows.Forms.CheckBox()
        Me.CheckBox126 = New System.Windows.Forms.CheckBox()
        Me.CheckBox127 = New System.Windows.Forms.CheckBox()
        Me.CheckBox128 = New System.Windows.Forms.CheckBox()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.預設權限_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.系統權限.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.SuspendLayout()
        '
        '清單_dgv
        '
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.清單_dgv.RowHeadersWidth = 25
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.清單_dgv.Location = New System.Drawing.Point(10, 10)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Size = New System.Drawing.Size(800, 330)
        Me.清單_dgv.TabIndex = 1
        Me.Label1.Location = New System.Drawing.Point(820, 13) : Me.Label1.Name = "Label1" : Me.Label1.Size = New System.Drawing.Size(60, 20) : Me.Label1.TabIndex = 2 : Me.Label1.Text = "帳號"
        Me.帳號_tb.Location = New System.Drawing.Point(885, 10) : Me.帳號_tb.Name = "帳號_tb" : Me.帳號_tb.Size = New System.Drawing.Size(150, 25) : Me.帳號_tb.TabIndex = 3
        Me.Label2.Location = New System.Drawing.Point(1045, 13) : Me.Label2.Name = "Label2" : Me.Label2.Size = New System.Drawing.Size(60, 20) : Me.Label2.TabIndex = 4 : Me.Label2.Text = "密碼"
        Me.密碼_tb.Location = New System.Drawing.Point(1110, 10) : Me.密碼_tb.Name = "密碼_tb" : Me.密碼_tb.Size = New System.Drawing.Size(150, 25) : Me.密碼_tb.TabIndex = 5
        Me.Label3.Location = New System.Drawing.Point(820, 46) : Me.Label3.Name = "Label3" : Me.Label3.Size = New System.Drawing.Size(60, 20) : Me.Label3.TabIndex = 6 : Me.Label3.Text = "姓名"
        Me.姓名_tb.Location = New System.Drawing.Point(885, 43) : Me.姓名_tb.Name = "姓名_tb" : Me.姓名_tb.Size = New System.Drawing.Size(150, 25) : Me.姓名_tb.TabIndex = 7
        Me.Label4.Location = New System.Drawing.Point(1045, 46) : Me.Label4.Name = "Label4" : Me.Label4.Size = New System.Drawing.Size(60, 20) : Me.Label4.TabIndex = 8 : Me.Label4.Text = "部門"
        Me.部門_cb.Location = New System.Drawing.Point(1110, 43) : Me.部門_cb.Name = "部門_cb" : Me.部門_cb.Size = New System.Drawing.Size(150, 25) : Me.部門_cb.TabIndex = 9
        Me.Label17.Location = New System.Drawing.Point(820, 79) : Me.Label17.Name = "Label17" : Me.Label17.Size = New System.Drawing.Size(60, 20) : Me.Label17.TabIndex = 10 : Me.Label17.Text = "處別"
        Me.處別_cb.Location = New System.Drawing.Point(885, 76) : Me.處別_cb.Name = "處別_cb" : Me.處別_cb.Size = New System.Drawing.Size(150, 25) : Me.處別_cb.TabIndex = 11
        Me.Label15.Location = New System.Drawing.Point(1045, 79) : Me.Label15.Name = "Label15" : Me.Label15.Size = New System.Drawing.Size(60, 20) : Me.Label15.TabIndex = 12 : Me.Label15.Text = "課別"
        Me.課別_cb.Location = New System.Drawing.Point(1110, 76) : Me.課別_cb.Name = "課別_cb" : Me.課別_cb.Size = New System.Drawing.Size(150, 25) : Me.課別_cb.TabIndex = 13
        Me.Label16.Location = New System.Drawing.Point(820, 112) : Me.Label16.Name = "Label16" : Me.Label16.Size = New System.Drawing.Size(60, 20) : Me.Label16.TabIndex = 14 : Me.Label16.Text = "組別"
        Me.組別_cb.Location = New System.Drawing.Point(885, 109) : Me.組別_cb.Name = "組別_cb" : Me.組別_cb.Size = New System.Drawing.Size(150, 25) : Me.組別_cb.TabIndex = 15
        Me.Label5.Location = New System.Drawing.Point(1045, 112) : Me.Label5.Name = "Label5" : Me.Label5.Size = New System.Drawing.Size(60, 20) : Me.Label5.TabIndex = 16 : Me.Label5.Text = "職稱"
        Me.職稱_cb.Location = New System.Drawing.Point(1110, 109) : Me.職稱_cb.Name = "職稱_cb" : Me.職稱_cb.Size = New System.Drawing.Size(150, 25) : Me.職稱_cb.TabIndex = 17 : Me.職稱_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.級別_cb.Location = New System.Drawing.Point(1265, 109) : Me.級別_cb.Name = "級別_cb" : Me.級別_cb.Size = New System.Drawing.Size(60, 25) : Me.級別_cb.TabIndex = 18 : Me.級別_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label10.Location = New System.Drawing.Point(820, 145) : Me.Label10.Name = "Label10" : Me.Label10.Size = New System.Drawing.Size(60, 20) : Me.Label10.TabIndex = 19 : Me.Label10.Text = "NAS帳號"
        Me.NAS帳號_tb.Location = New System.Drawing.Point(885, 142) : Me.NAS帳號_tb.Name = "NAS帳號_tb" : Me.NAS帳號_tb.Size = New System.Drawing.Size(150, 25) : Me.NAS帳號_tb.TabIndex = 20
        Me.Label20.Location = New System.Drawing.Point(1045, 145) : Me.Label20.Name = "Label20" : Me.Label20.Size = New System.Drawing.Size(60, 20) : Me.Label20.TabIndex = 21 : Me.Label20.Text = "NAS密碼"
        Me.NAS密碼_tb.Location = New System.Drawing.Point(1110, 142) : Me.NAS密碼_tb.Name = "NAS密碼_tb" : Me.NAS密碼_tb.Size = New System.Drawing.Size(150, 25) : Me.NAS密碼_tb.TabIndex = 22
        Me.查詢_bt.Location = New System.Drawing.Point(820, 180) : Me.查詢_bt.Name = "查詢_bt" : Me.查詢_bt.Size = New System.Drawing.Size(85, 30) : Me.查詢_bt.TabIndex = 23 : Me.查詢_bt.Text = "查詢"
        Me.新增_bt.Location = New System.Drawing.Point(910, 180) : Me.新增_bt.Name = "新增_bt" : Me.新增_bt.Size = New System.Drawing.Size(85, 30) : Me.新增_bt.TabIndex = 24 : Me.新增_bt.Text = "新增"
        Me.確認新增_bt.Location = New System.Drawing.Point(1000, 180) : Me.確認新增_bt.Name = "確認新增_bt" : Me.確認新增_bt.Size = New System.Drawing.Size(85, 30) : Me.確認新增_bt.TabIndex = 25 : Me.確認新增_bt.Text = "確認新增"
        Me.修改_bt.Location = New System.Drawing.Point(1090, 180) : Me.修改_bt.Name = "修改_bt" : Me.修改_bt.Size = New System.Drawing.Size(85, 30) : Me.修改_bt.TabIndex = 26 : Me.修改_bt.Text = "修改"
        Me.刪除_bt.Location = New System.Drawing.Point(1180, 180) : Me.刪除_bt.Name = "刪除_bt" : Me.刪除_bt.Size = New System.Drawing.Size(85, 30) : Me.刪除_bt.TabIndex = 27 : Me.刪除_bt.Text = "刪除"
        Me.顯示密碼_bt.Location = New System.Drawing.Point(820, 215) : Me.顯示密碼_bt.Name = "顯示密碼_bt" : Me.顯示密碼_bt.Size = New System.Drawing.Size(100, 30) : Me.顯示密碼_bt.TabIndex = 28 : Me.顯示密碼_bt.Text = "顯示密碼"
        Me.隱藏密碼_bt.Location = New System.Drawing.Point(925, 215) : Me.隱藏密碼_bt.Name = "隱藏密碼_bt" : Me.隱藏密碼_bt.Size = New System.Drawing.Size(100, 30) : Me.隱藏密碼_bt.TabIndex = 29 : Me.隱藏密碼_bt.Text = "隱藏密碼"
        Me.導出_bt.Location = New System.Drawing.Point(1030, 215) : Me.導出_bt.Name = "導出_bt" : Me.導出_bt.Size = New System.Drawing.Size(100, 30) : Me.導出_bt.TabIndex = 30 : Me.導出_bt.Text = "導出Excel"
        Me.修改1_bt.Location = New System.Drawing.Point(1135, 215) : Me.修改1_bt.Name = "修改1_bt" : Me.修改1_bt.Size = New System.Drawing.Size(130, 30) : Me.修改1_bt.TabIndex = 31 : Me.修改1_bt.Text = "權限存檔"
        Me.指定預設權限_bt.Location = New System.Drawing.Point(820, 250) : Me.指定預設權限_bt.Name = "指定預設權限_bt" : Me.指定預設權限_bt.Size = New System.Drawing.Size(130, 30) : Me.指定預設權限_bt.TabIndex = 32 : Me.指定預設權限_bt.Text = "指定預設權限"
        '
        '預設權限_dgv
        '
        Me.預設權限_dgv.AllowUserToAddRows = False
        Me.預設權限_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.預設權限_dgv.BackgroundColor = System.Drawing.Color.White
        Me.預設權限_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.預設權限_dgv.RowHeadersWidth = 25
        Me.預設權限_dgv.ReadOnly = True
        Me.預設權限_dgv.Location = New System.Drawing.Point(960, 250)
        Me.預設權限_dgv.Name = "預設權限_dgv"
        Me.預設權限_dgv.Size = New System.Drawing.Size(365, 90)
        Me.預設權限_dgv.TabIndex = 33
        '
        '系統權限
        '
        Me.系統權限.Controls.Add(Me.TabPage1)
        Me.系統權限.Controls.Add(Me.TabPage2)
        Me.系統權限.Controls.Add(Me.TabPage3)
        Me.系統權限.Controls.Add(Me.TabPage4)
        Me.系統權限.Controls.Add(Me.TabPage5)
        Me.系統權限.Controls.Add(Me.TabPage6)
        Me.系統權限.Controls.Add(Me.TabPage7)
        Me.系統權限.Location = New System.Drawing.Point(10, 350)
        Me.系統權限.Name = "系統權限"
        Me.系統權限.Size = New System.Drawing.Size(960, 420)
        Me.系統權限.TabIndex = 34
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.CheckBox10)
        Me.TabPage1.Controls.Add(Me.CheckBox19)
        Me.TabPage1.Controls.Add(Me.CheckBox21)
        Me.TabPage1.Controls.Add(Me.CheckBox23)
        Me.TabPage1.Controls.Add(Me.CheckBox41)
        Me.TabPage1.Controls.Add(Me.CheckBox43)
        Me.TabPage1.Controls.Add(Me.CheckBox44)
        Me.TabPage1.Controls.Add(Me.CheckBox84)
        Me.TabPage1.Controls.Add(Me.CheckBox87)
        Me.TabPage1.Controls.Add(Me.CheckBox89)
        Me.TabPage1.Controls.Add(Me.CheckBox22)
        Me.TabPage1.Controls.Add(Me.CheckBox111)
        Me.TabPage1.Controls.Add(Me.CheckBox112)
        Me.TabPage1.Controls.Add(Me.CheckBox113)
        Me.TabPage1.Controls.Add(Me.CheckBox12)
        Me.TabPage1.Controls.Add(Me.CheckBox13)
        Me.TabPage1.Controls.Add(Me.CheckBox14)
        Me.TabPage1.Controls.Add(Me.CheckBox24)
        Me.TabPage1.Controls.Add(Me.CheckBox45)
        Me.TabPage1.Controls.Add(Me.CheckBox55)
        Me.TabPage1.Controls.Add(Me.CheckBox63)
        Me.TabPage1.Controls.Add(Me.CheckBox64)
        Me.TabPage1.Controls.Add(Me.CheckBox65)
        Me.TabPage1.Controls.Add(Me.CheckBox66)
        Me.TabPage1.Controls.Add(Me.CheckBox67)
        Me.TabPage1.Controls.Add(Me.CheckBox68)
        Me.TabPage1.Controls.Add(Me.CheckBox88)
        Me.TabPage1.Controls.Add(Me.CheckBox101)
        Me.TabPage1.Controls.Add(Me.CheckBox102)
        Me.TabPage1.Controls.Add(Me.CheckBox103)
        Me.TabPage1.Controls.Add(Me.CheckBox117)
        Me.TabPage1.Controls.Add(Me.CheckBox118)
        Me.TabPage1.Controls.Add(Me.CheckBox119)
        Me.TabPage1.Controls.Add(Me.CheckBox120)
        Me.TabPage1.Controls.Add(Me.CheckBox121)
        Me.TabPage1.Controls.Add(Me.CheckBox122)
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(952, 391)
        Me.TabPage1.TabIndex = 35
        Me.TabPage1.Text = "系統管理"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CheckBox6)
        Me.TabPage2.Controls.Add(Me.CheckBox11)
        Me.TabPage2.Controls.Add(Me.CheckBox20)
        Me.TabPage2.Controls.Add(Me.CheckBox33)
        Me.TabPage2.Controls.Add(Me.CheckBox34)
        Me.TabPage2.Controls.Add(Me.CheckBox35)
        Me.TabPage2.Controls.Add(Me.CheckBox36)
        Me.TabPage2.Controls.Add(Me.CheckBox37)
        Me.TabPage2.Controls.Add(Me.CheckBox38)
        Me.TabPage2.Controls.Add(Me.CheckBox39)
        Me.TabPage2.Controls.Add(Me.CheckBox40)
        Me.TabPage2.Controls.Add(Me.CheckBox73)
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(952, 391)
        Me.TabPage2.TabIndex = 36
        Me.TabPage2.Text = "採購"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CheckBox25)
        Me.TabPage3.Controls.Add(Me.CheckBox26)
        Me.TabPage3.Controls.Add(Me.CheckBox27)
        Me.TabPage3.Controls.Add(Me.CheckBox28)
        Me.TabPage3.Controls.Add(Me.CheckBox29)
        Me.TabPage3.Controls.Add(Me.CheckBox30)
        Me.TabPage3.Controls.Add(Me.CheckBox31)
        Me.TabPage3.Controls.Add(Me.CheckBox32)
        Me.TabPage3.Controls.Add(Me.CheckBox42)
        Me.TabPage3.Controls.Add(Me.CheckBox72)
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(952, 391)
        Me.TabPage3.TabIndex = 37
        Me.TabPage3.Text = "樣品採購"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBox9)
        Me.TabPage4.Controls.Add(Me.CheckBox46)
        Me.TabPage4.Controls.Add(Me.CheckBox47)
        Me.TabPage4.Controls.Add(Me.CheckBox48)
        Me.TabPage4.Controls.Add(Me.CheckBox49)
        Me.TabPage4.Controls.Add(Me.CheckBox50)
        Me.TabPage4.Controls.Add(Me.CheckBox51)
        Me.TabPage4.Controls.Add(Me.CheckBox56)
        Me.TabPage4.Controls.Add(Me.CheckBox57)
        Me.TabPage4.Controls.Add(Me.CheckBox58)
        Me.TabPage4.Controls.Add(Me.CheckBox59)
        Me.TabPage4.Controls.Add(Me.CheckBox69)
        Me.TabPage4.Controls.Add(Me.CheckBox70)
        Me.TabPage4.Controls.Add(Me.CheckBox71)
        Me.TabPage4.Controls.Add(Me.CheckBox85)
        Me.TabPage4.Controls.Add(Me.CheckBox86)
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(952, 391)
        Me.TabPage4.TabIndex = 38
        Me.TabPage4.Text = "倉儲"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CheckBox7)
        Me.TabPage5.Controls.Add(Me.CheckBox15)
        Me.TabPage5.Controls.Add(Me.CheckBox16)
        Me.TabPage5.Controls.Add(Me.CheckBox17)
        Me.TabPage5.Controls.Add(Me.CheckBox18)
        Me.TabPage5.Controls.Add(Me.CheckBox74)
        Me.TabPage5.Controls.Add(Me.CheckBox75)
        Me.TabPage5.Controls.Add(Me.CheckBox76)
        Me.TabPage5.Controls.Add(Me.CheckBox77)
        Me.TabPage5.Controls.Add(Me.CheckBox78)
        Me.TabPage5.Controls.Add(Me.CheckBox79)
        Me.TabPage5.Controls.Add(Me.CheckBox80)
        Me.TabPage5.Controls.Add(Me.CheckBox81)
        Me.TabPage5.Controls.Add(Me.CheckBox82)
        Me.TabPage5.Controls.Add(Me.CheckBox83)
        Me.TabPage5.Controls.Add(Me.CheckBox90)
        Me.TabPage5.Controls.Add(Me.CheckBox91)
        Me.TabPage5.Controls.Add(Me.CheckBox92)
        Me.TabPage5.Controls.Add(Me.CheckBox93)
        Me.TabPage5.Controls.Add(Me.CheckBox94)
        Me.TabPage5.Controls.Add(Me.CheckBox95)
        Me.TabPage5.Controls.Add(Me.CheckBox96)
        Me.TabPage5.Controls.Add(Me.CheckBox97)
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(952, 391)
        Me.TabPage5.TabIndex = 39
        Me.TabPage5.Text = "財務"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.CheckBox5)
        Me.TabPage6.Controls.Add(Me.CheckBox8)
        Me.TabPage6.Controls.Add(Me.CheckBox52)
        Me.TabPage6.Controls.Add(Me.CheckBox53)
        Me.TabPage6.Controls.Add(Me.CheckBox54)
        Me.TabPage6.Controls.Add(Me.CheckBox104)
        Me.TabPage6.Controls.Add(Me.CheckBox106)
        Me.TabPage6.Controls.Add(Me.CheckBox110)
        Me.TabPage6.Controls.Add(Me.CheckBox114)
        Me.TabPage6.Controls.Add(Me.CheckBox115)
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(952, 391)
        Me.TabPage6.TabIndex = 40
        Me.TabPage6.Text = "工程"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.CheckBox60)
        Me.TabPage7.Controls.Add(Me.CheckBox61)
        Me.TabPage7.Controls.Add(Me.CheckBox62)
        Me.TabPage7.Controls.Add(Me.CheckBox98)
        Me.TabPage7.Controls.Add(Me.CheckBox99)
        Me.TabPage7.Controls.Add(Me.CheckBox100)
        Me.TabPage7.Controls.Add(Me.CheckBox105)
        Me.TabPage7.Controls.Add(Me.CheckBox107)
        Me.TabPage7.Controls.Add(Me.CheckBox108)
        Me.TabPage7.Controls.Add(Me.CheckBox109)
        Me.TabPage7.Controls.Add(Me.CheckBox116)
        Me.TabPage7.Controls.Add(Me.CheckBox123)
        Me.TabPage7.Controls.Add(Me.CheckBox124)
        Me.TabPage7.Controls.Add(Me.CheckBox125)
        Me.TabPage7.Controls.Add(Me.CheckBox126)
        Me.TabPage7.Controls.Add(Me.CheckBox127)
        Me.TabPage7.Controls.Add(Me.CheckBox128)
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(952, 391)
        Me.TabPage7.TabIndex = 41
        Me.TabPage7.Text = "合約"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 8) : Me.CheckBox1.Name = "CheckBox1" : Me.CheckBox1.Size = New System.Drawing.Size(230, 24) : Me.CheckBox1.TabIndex = 42 : Me.CheckBox1.Text = "資料庫系統管理"
        Me.CheckBox2.Location = New System.Drawing.Point(245, 8) : Me.CheckBox2.Name = "CheckBox2" : Me.CheckBox2.Size = New System.Drawing.Size(230, 24) : Me.CheckBox2.TabIndex = 43 : Me.CheckBox2.Text = "系統使用者管理"
        Me.CheckBox3.Location = New System.Drawing.Point(480, 8) : Me.CheckBox3.Name = "CheckBox3" : Me.CheckBox3.Size = New System.Drawing.Size(230, 24) : Me.CheckBox3.TabIndex = 44 : Me.CheckBox3.Text = "FTP資料夾管理"
        Me.CheckBox4.Location = New System.Drawing.Point(715, 8) : Me.CheckBox4.Name = "CheckBox4" : Me.CheckBox4.Size = New System.Drawing.Size(230, 24) : Me.CheckBox4.TabIndex = 45 : Me.CheckBox4.Text = "系統執行檔版本管理"
        Me.CheckBox10.Location = New System.Drawing.Point(10, 36) : Me.CheckBox10.Name = "CheckBox10" : Me.CheckBox10.Size = New System.Drawing.Size(230, 24) : Me.CheckBox10.TabIndex = 46 : Me.CheckBox10.Text = "系統編碼規則"
        Me.CheckBox19.Location = New System.Drawing.Point(245, 36) : Me.CheckBox19.Name = "CheckBox19" : Me.CheckBox19.Size = New System.Drawing.Size(230, 24) : Me.CheckBox19.TabIndex = 47 : Me.CheckBox19.Text = "系統開發用共享文件"
        Me.CheckBox21.Location = New System.Drawing.Point(480, 36) : Me.CheckBox21.Name = "CheckBox21" : Me.CheckBox21.Size = New System.Drawing.Size(230, 24) : Me.CheckBox21.TabIndex = 48 : Me.CheckBox21.Text = "簽名檔管理"
        Me.CheckBox23.Location = New System.Drawing.Point(715, 36) : Me.CheckBox23.Name = "CheckBox23" : Me.CheckBox23.Size = New System.Drawing.Size(230, 24) : Me.CheckBox23.TabIndex = 49 : Me.CheckBox23.Text = "人員ID卡系統配置設定"
        Me.CheckBox41.Location = New System.Drawing.Point(10, 64) : Me.CheckBox41.Name = "CheckBox41" : Me.CheckBox41.Size = New System.Drawing.Size(230, 24) : Me.CheckBox41.TabIndex = 50 : Me.CheckBox41.Text = "系統組織架構設定"
        Me.CheckBox43.Location = New System.Drawing.Point(245, 64) : Me.CheckBox43.Name = "CheckBox43" : Me.CheckBox43.Size = New System.Drawing.Size(230, 24) : Me.CheckBox43.TabIndex = 51 : Me.CheckBox43.Text = "系統通用變數管理"
        Me.CheckBox44.Location = New System.Drawing.Point(480, 64) : Me.CheckBox44.Name = "CheckBox44" : Me.CheckBox44.Size = New System.Drawing.Size(230, 24) : Me.CheckBox44.TabIndex = 52 : Me.CheckBox44.Text = "系統對應電腦註冊"
        Me.CheckBox84.Location = New System.Drawing.Point(715, 64) : Me.CheckBox84.Name = "CheckBox84" : Me.CheckBox84.Size = New System.Drawing.Size(230, 24) : Me.CheckBox84.TabIndex = 53 : Me.CheckBox84.Text = "系統權限預設表"
        Me.CheckBox87.Location = New System.Drawing.Point(10, 92) : Me.CheckBox87.Name = "CheckBox87" : Me.CheckBox87.Size = New System.Drawing.Size(230, 24) : Me.CheckBox87.TabIndex = 54 : Me.CheckBox87.Text = "部門權限設定"
        Me.CheckBox89.Location = New System.Drawing.Point(245, 92) : Me.CheckBox89.Name = "CheckBox89" : Me.CheckBox89.Size = New System.Drawing.Size(230, 24) : Me.CheckBox89.TabIndex = 55 : Me.CheckBox89.Text = "系統組織結構與權限設定"
        Me.CheckBox22.Location = New System.Drawing.Point(480, 92) : Me.CheckBox22.Name = "CheckBox22" : Me.CheckBox22.Size = New System.Drawing.Size(230, 24) : Me.CheckBox22.TabIndex = 56 : Me.CheckBox22.Text = "人事系統管理"
        Me.CheckBox111.Location = New System.Drawing.Point(715, 92) : Me.CheckBox111.Name = "CheckBox111" : Me.CheckBox111.Size = New System.Drawing.Size(230, 24) : Me.CheckBox111.TabIndex = 57 : Me.CheckBox111.Text = "LINE使用者管理表"
        Me.CheckBox112.Location = New System.Drawing.Point(10, 120) : Me.CheckBox112.Name = "CheckBox112" : Me.CheckBox112.Size = New System.Drawing.Size(230, 24) : Me.CheckBox112.TabIndex = 58 : Me.CheckBox112.Text = "LINE通知測試表"
        Me.CheckBox113.Location = New System.Drawing.Point(245, 120) : Me.CheckBox113.Name = "CheckBox113" : Me.CheckBox113.Size = New System.Drawing.Size(230, 24) : Me.CheckBox113.TabIndex = 59 : Me.CheckBox113.Text = "LINE權限一覽表"
        Me.CheckBox12.Location = New System.Drawing.Point(10, 158) : Me.CheckBox12.Name = "CheckBox12" : Me.CheckBox12.Size = New System.Drawing.Size(230, 24) : Me.CheckBox12.TabIndex = 60 : Me.CheckBox12.Text = "CC12"
        Me.CheckBox13.Location = New System.Drawing.Point(245, 158) : Me.CheckBox13.Name = "CheckBox13" : Me.CheckBox13.Size = New System.Drawing.Size(230, 24) : Me.CheckBox13.TabIndex = 61 : Me.CheckBox13.Text = "CC13"
        Me.CheckBox14.Location = New System.Drawing.Point(480, 158) : Me.CheckBox14.Name = "CheckBox14" : Me.CheckBox14.Size = New System.Drawing.Size(230, 24) : Me.CheckBox14.TabIndex = 62 : Me.CheckBox14.Text = "CC14"
        Me.CheckBox24.Location = New System.Drawing.Point(715, 158) : Me.CheckBox24.Name = "CheckBox24" : Me.CheckBox24.Size = New System.Drawing.Size(230, 24) : Me.CheckBox24.TabIndex = 63 : Me.CheckBox24.Text = "CC24"
        Me.CheckBox45.Location = New System.Drawing.Point(10, 186) : Me.CheckBox45.Name = "CheckBox45" : Me.CheckBox45.Size = New System.Drawing.Size(230, 24) : Me.CheckBox45.TabIndex = 64 : Me.CheckBox45.Text = "CC45"
        Me.CheckBox55.Location = New System.Drawing.Point(245, 186) : Me.CheckBox55.Name = "CheckBox55" : Me.CheckBox55.Size = New System.Drawing.Size(230, 24) : Me.CheckBox55.TabIndex = 65 : Me.CheckBox55.Text = "CC55"
        Me.CheckBox63.Location = New System.Drawing.Point(480, 186) : Me.CheckBox63.Name = "CheckBox63" : Me.CheckBox63.Size = New System.Drawing.Size(230, 24) : Me.CheckBox63.TabIndex = 66 : Me.CheckBox63.Text = "CC63"
        Me.CheckBox64.Location = New System.Drawing.Point(715, 186) : Me.CheckBox64.Name = "CheckBox64" : Me.CheckBox64.Size = New System.Drawing.Size(230, 24) : Me.CheckBox64.TabIndex = 67 : Me.CheckBox64.Text = "CC64"
        Me.CheckBox65.Location = New System.Drawing.Point(10, 214) : Me.CheckBox65.Name = "CheckBox65" : Me.CheckBox65.Size = New System.Drawing.Size(230, 24) : Me.CheckBox65.TabIndex = 68 : Me.CheckBox65.Text = "CC65"
        Me.CheckBox66.Location = New System.Drawing.Point(245, 214) : Me.CheckBox66.Name = "CheckBox66" : Me.CheckBox66.Size = New System.Drawing.Size(230, 24) : Me.CheckBox66.TabIndex = 69 : Me.CheckBox66.Text = "CC66"
        Me.CheckBox67.Location = New System.Drawing.Point(480, 214) : Me.CheckBox67.Name = "CheckBox67" : Me.CheckBox67.Size = New System.Drawing.Size(230, 24) : Me.CheckBox67.TabIndex = 70 : Me.CheckBox67.Text = "CC67"
        Me.CheckBox68.Location = New System.Drawing.Point(715, 214) : Me.CheckBox68.Name = "CheckBox68" : Me.CheckBox68.Size = New System.Drawing.Size(230, 24) : Me.CheckBox68.TabIndex = 71 : Me.CheckBox68.Text = "CC68"
        Me.CheckBox88.Location = New System.Drawing.Point(10, 242) : Me.CheckBox88.Name = "CheckBox88" : Me.CheckBox88.Size = New System.Drawing.Size(230, 24) : Me.CheckBox88.TabIndex = 72 : Me.CheckBox88.Text = "CC88"
        Me.CheckBox101.Location = New System.Drawing.Point(245, 242) : Me.CheckBox101.Name = "CheckBox101" : Me.CheckBox101.Size = New System.Drawing.Size(230, 24) : Me.CheckBox101.TabIndex = 73 : Me.CheckBox101.Text = "CC101"
        Me.CheckBox102.Location = New System.Drawing.Point(480, 242) : Me.CheckBox102.Name = "CheckBox102" : Me.CheckBox102.Size = New System.Drawing.Size(230, 24) : Me.CheckBox102.TabIndex = 74 : Me.CheckBox102.Text = "CC102"
        Me.CheckBox103.Location = New System.Drawing.Point(715, 242) : Me.CheckBox103.Name = "CheckBox103" : Me.CheckBox103.Size = New System.Drawing.Size(230, 24) : Me.CheckBox103.TabIndex = 75 : Me.CheckBox103.Text = "CC103"
        Me.CheckBox117.Location = New System.Drawing.Point(10, 270) : Me.CheckBox117.Name = "CheckBox117" : Me.CheckBox117.Size = New System.Drawing.Size(230, 24) : Me.CheckBox117.TabIndex = 76 : Me.CheckBox117.Text = "CC117"
        Me.CheckBox118.Location = New System.Drawing.Point(245, 270) : Me.CheckBox118.Name = "CheckBox118" : Me.CheckBox118.Size = New System.Drawing.Size(230, 24) : Me.CheckBox118.TabIndex = 77 : Me.CheckBox118.Text = "CC118"
        Me.CheckBox119.Location = New System.Drawing.Point(480, 270) : Me.CheckBox119.Name = "CheckBox119" : Me.CheckBox119.Size = New System.Drawing.Size(230, 24) : Me.CheckBox119.TabIndex = 78 : Me.CheckBox119.Text = "CC119"
        Me.CheckBox120.Location = New System.Drawing.Point(715, 270) : Me.CheckBox120.Name = "CheckBox120" : Me.CheckBox120.Size = New System.Drawing.Size(230, 24) : Me.CheckBox120.TabIndex = 79 : Me.CheckBox120.Text = "CC120"
        Me.CheckBox121.Location = New System.Drawing.Point(10, 298) : Me.CheckBox121.Name = "CheckBox121" : Me.CheckBox121.Size = New System.Drawing.Size(230, 24) : Me.CheckBox121.TabIndex = 80 : Me.CheckBox121.Text = "CC121"
        Me.CheckBox122.Location = New System.Drawing.Point(245, 298) : Me.CheckBox122.Name = "CheckBox122" : Me.CheckBox122.Size = New System.Drawing.Size(230, 24) : Me.CheckBox122.TabIndex = 81 : Me.CheckBox122.Text = "CC122"
        Me.CheckBox6.Location = New System.Drawing.Point(10, 8) : Me.CheckBox6.Name = "CheckBox6" : Me.CheckBox6.Size = New System.Drawing.Size(230, 24) : Me.CheckBox6.TabIndex = 82 : Me.CheckBox6.Text = "採購系統管理"
        Me.CheckBox11.Location = New System.Drawing.Point(245, 8) : Me.CheckBox11.Name = "CheckBox11" : Me.CheckBox11.Size = New System.Drawing.Size(230, 24) : Me.CheckBox11.TabIndex = 83 : Me.CheckBox11.Text = "供應商管理"
        Me.CheckBox20.Location = New System.Drawing.Point(480, 8) : Me.CheckBox20.Name = "CheckBox20" : Me.CheckBox20.Size = New System.Drawing.Size(230, 24) : Me.CheckBox20.TabIndex = 84 : Me.CheckBox20.Text = "採購單詢價"
        Me.CheckBox33.Location = New System.Drawing.Point(715, 8) : Me.CheckBox33.Name = "CheckBox33" : Me.CheckBox33.Size = New System.Drawing.Size(230, 24) : Me.CheckBox33.TabIndex = 85 : Me.CheckBox33.Text = "請購單申請"
        Me.CheckBox34.Location = New System.Drawing.Point(10, 36) : Me.CheckBox34.Name = "CheckBox34" : Me.CheckBox34.Size = New System.Drawing.Size(230, 24) : Me.CheckBox34.TabIndex = 86 : Me.CheckBox34.Text = "請購單核準"
        Me.CheckBox35.Location = New System.Drawing.Point(245, 36) : Me.CheckBox35.Name = "CheckBox35" : Me.CheckBox35.Size = New System.Drawing.Size(230, 24) : Me.CheckBox35.TabIndex = 87 : Me.CheckBox35.Text = "請購一覽表"
        Me.CheckBox36.Location = New System.Drawing.Point(480, 36) : Me.CheckBox36.Name = "CheckBox36" : Me.CheckBox36.Size = New System.Drawing.Size(230, 24) : Me.CheckBox36.TabIndex = 88 : Me.CheckBox36.Text = "採購單編輯"
        Me.CheckBox37.Location = New System.Drawing.Point(715, 36) : Me.CheckBox37.Name = "CheckBox37" : Me.CheckBox37.Size = New System.Drawing.Size(230, 24) : Me.CheckBox37.TabIndex = 89 : Me.CheckBox37.Text = "採購單二級核准"
        Me.CheckBox38.Location = New System.Drawing.Point(10, 64) : Me.CheckBox38.Name = "CheckBox38" : Me.CheckBox38.Size = New System.Drawing.Size(230, 24) : Me.CheckBox38.TabIndex = 90 : Me.CheckBox38.Text = "採購單一覽表"
        Me.CheckBox39.Location = New System.Drawing.Point(245, 64) : Me.CheckBox39.Name = "CheckBox39" : Me.CheckBox39.Size = New System.Drawing.Size(230, 24) : Me.CheckBox39.TabIndex = 91 : Me.CheckBox39.Text = "入庫驗收單"
        Me.CheckBox40.Location = New System.Drawing.Point(480, 64) : Me.CheckBox40.Name = "CheckBox40" : Me.CheckBox40.Size = New System.Drawing.Size(230, 24) : Me.CheckBox40.TabIndex = 92 : Me.CheckBox40.Text = "採購驗收對帳表"
        Me.CheckBox73.Location = New System.Drawing.Point(715, 64) : Me.CheckBox73.Name = "CheckBox73" : Me.CheckBox73.Size = New System.Drawing.Size(230, 24) : Me.CheckBox73.TabIndex = 93 : Me.CheckBox73.Text = "採購單一級核准"
        Me.CheckBox25.Location = New System.Drawing.Point(10, 8) : Me.CheckBox25.Name = "CheckBox25" : Me.CheckBox25.Size = New System.Drawing.Size(230, 24) : Me.CheckBox25.TabIndex = 94 : Me.CheckBox25.Text = "樣品請購單申請"
        Me.CheckBox26.Location = New System.Drawing.Point(245, 8) : Me.CheckBox26.Name = "CheckBox26" : Me.CheckBox26.Size = New System.Drawing.Size(230, 24) : Me.CheckBox26.TabIndex = 95 : Me.CheckBox26.Text = "樣品請購單核准"
        Me.CheckBox27.Location = New System.Drawing.Point(480, 8) : Me.CheckBox27.Name = "CheckBox27" : Me.CheckBox27.Size = New System.Drawing.Size(230, 24) : Me.CheckBox27.TabIndex = 96 : Me.CheckBox27.Text = "樣品請購單一覽表"
        Me.CheckBox28.Location = New System.Drawing.Point(715, 8) : Me.CheckBox28.Name = "CheckBox28" : Me.CheckBox28.Size = New System.Drawing.Size(230, 24) : Me.CheckBox28.TabIndex = 97 : Me.CheckBox28.Text = "樣品採購單生成"
        Me.CheckBox29.Location = New System.Drawing.Point(10, 36) : Me.CheckBox29.Name = "CheckBox29" : Me.CheckBox29.Size = New System.Drawing.Size(230, 24) : Me.CheckBox29.TabIndex = 98 : Me.CheckBox29.Text = "樣品採購單二級核准"
        Me.CheckBox30.Location = New System.Drawing.Point(245, 36) : Me.CheckBox30.Name = "CheckBox30" : Me.CheckBox30.Size = New System.Drawing.Size(230, 24) : Me.CheckBox30.TabIndex = 99 : Me.CheckBox30.Text = "樣品採購單一覽表"
        Me.CheckBox31.Location = New System.Drawing.Point(480, 36) : Me.CheckBox31.Name = "CheckBox31" : Me.CheckBox31.Size = New System.Drawing.Size(230, 24) : Me.CheckBox31.TabIndex = 100 : Me.CheckBox31.Text = "樣品來料驗收單"
        Me.CheckBox32.Location = New System.Drawing.Point(715, 36) : Me.CheckBox32.Name = "CheckBox32" : Me.CheckBox32.Size = New System.Drawing.Size(230, 24) : Me.CheckBox32.TabIndex = 101 : Me.CheckBox32.Text = "樣品採購驗收對帳表"
        Me.CheckBox42.Location = New System.Drawing.Point(10, 64) : Me.CheckBox42.Name = "CheckBox42" : Me.CheckBox42.Size = New System.Drawing.Size(230, 24) : Me.CheckBox42.TabIndex = 102 : Me.CheckBox42.Text = "樣品供應商管理"
        Me.CheckBox72.Location = New System.Drawing.Point(245, 64) : Me.CheckBox72.Name = "CheckBox72" : Me.CheckBox72.Size = New System.Drawing.Size(230, 24) : Me.CheckBox72.TabIndex = 103 : Me.CheckBox72.Text = "樣品採購單一級核准"
        Me.CheckBox9.Location = New System.Drawing.Point(10, 8) : Me.CheckBox9.Name = "CheckBox9" : Me.CheckBox9.Size = New System.Drawing.Size(230, 24) : Me.CheckBox9.TabIndex = 104 : Me.CheckBox9.Text = "倉儲系統管理"
        Me.CheckBox46.Location = New System.Drawing.Point(245, 8) : Me.CheckBox46.Name = "CheckBox46" : Me.CheckBox46.Size = New System.Drawing.Size(230, 24) : Me.CheckBox46.TabIndex = 105 : Me.CheckBox46.Text = "倉儲控制表"
        Me.CheckBox47.Location = New System.Drawing.Point(480, 8) : Me.CheckBox47.Name = "CheckBox47" : Me.CheckBox47.Size = New System.Drawing.Size(230, 24) : Me.CheckBox47.TabIndex = 106 : Me.CheckBox47.Text = "倉儲入庫驗收"
        Me.CheckBox48.Location = New System.Drawing.Point(715, 8) : Me.CheckBox48.Name = "CheckBox48" : Me.CheckBox48.Size = New System.Drawing.Size(230, 24) : Me.CheckBox48.TabIndex = 107 : Me.CheckBox48.Text = "物料轉倉申請"
        Me.CheckBox49.Location = New System.Drawing.Point(10, 36) : Me.CheckBox49.Name = "CheckBox49" : Me.CheckBox49.Size = New System.Drawing.Size(230, 24) : Me.CheckBox49.TabIndex = 108 : Me.CheckBox49.Text = "物料轉倉審核"
        Me.CheckBox50.Location = New System.Drawing.Point(245, 36) : Me.CheckBox50.Name = "CheckBox50" : Me.CheckBox50.Size = New System.Drawing.Size(230, 24) : Me.CheckBox50.TabIndex = 109 : Me.CheckBox50.Text = "物料轉倉出庫"
        Me.CheckBox51.Location = New System.Drawing.Point(480, 36) : Me.CheckBox51.Name = "CheckBox51" : Me.CheckBox51.Size = New System.Drawing.Size(230, 24) : Me.CheckBox51.TabIndex = 110 : Me.CheckBox51.Text = "物料採購統計表"
        Me.CheckBox56.Location = New System.Drawing.Point(715, 36) : Me.CheckBox56.Name = "CheckBox56" : Me.CheckBox56.Size = New System.Drawing.Size(230, 24) : Me.CheckBox56.TabIndex = 111 : Me.CheckBox56.Text = "倉儲領料申請"
        Me.CheckBox57.Location = New System.Drawing.Point(10, 64) : Me.CheckBox57.Name = "CheckBox57" : Me.CheckBox57.Size = New System.Drawing.Size(230, 24) : Me.CheckBox57.TabIndex = 112 : Me.CheckBox57.Text = "倉儲領料審核"
        Me.CheckBox58.Location = New System.Drawing.Point(245, 64) : Me.CheckBox58.Name = "CheckBox58" : Me.CheckBox58.Size = New System.Drawing.Size(230, 24) : Me.CheckBox58.TabIndex = 113 : Me.CheckBox58.Text = "倉儲領料出庫"
        Me.CheckBox59.Location = New System.Drawing.Point(480, 64) : Me.CheckBox59.Name = "CheckBox59" : Me.CheckBox59.Size = New System.Drawing.Size(230, 24) : Me.CheckBox59.TabIndex = 114 : Me.CheckBox59.Text = "物料退庫"
        Me.CheckBox69.Location = New System.Drawing.Point(715, 64) : Me.CheckBox69.Name = "CheckBox69" : Me.CheckBox69.Size = New System.Drawing.Size(230, 24) : Me.CheckBox69.TabIndex = 115 : Me.CheckBox69.Text = "倉儲單據狀態看板"
        Me.CheckBox70.Location = New System.Drawing.Point(10, 92) : Me.CheckBox70.Name = "CheckBox70" : Me.CheckBox70.Size = New System.Drawing.Size(230, 24) : Me.CheckBox70.TabIndex = 116 : Me.CheckBox70.Text = "物料資料庫"
        Me.CheckBox71.Location = New System.Drawing.Point(245, 92) : Me.CheckBox71.Name = "CheckBox71" : Me.CheckBox71.Size = New System.Drawing.Size(230, 24) : Me.CheckBox71.TabIndex = 117 : Me.CheckBox71.Text = "倉儲分區控制表"
        Me.CheckBox85.Location = New System.Drawing.Point(480, 92) : Me.CheckBox85.Name = "CheckBox85" : Me.CheckBox85.Size = New System.Drawing.Size(230, 24) : Me.CheckBox85.TabIndex = 118 : Me.CheckBox85.Text = "盤盈盤損申請"
        Me.CheckBox86.Location = New System.Drawing.Point(715, 92) : Me.CheckBox86.Name = "CheckBox86" : Me.CheckBox86.Size = New System.Drawing.Size(230, 24) : Me.CheckBox86.TabIndex = 119 : Me.CheckBox86.Text = "盤盈盤損審核"
        Me.CheckBox7.Location = New System.Drawing.Point(10, 8) : Me.CheckBox7.Name = "CheckBox7" : Me.CheckBox7.Size = New System.Drawing.Size(230, 24) : Me.CheckBox7.TabIndex = 120 : Me.CheckBox7.Text = "財務系統管理"
        Me.CheckBox15.Location = New System.Drawing.Point(245, 8) : Me.CheckBox15.Name = "CheckBox15" : Me.CheckBox15.Size = New System.Drawing.Size(230, 24) : Me.CheckBox15.TabIndex = 121 : Me.CheckBox15.Text = "零用金支付申請"
        Me.CheckBox16.Location = New System.Drawing.Point(480, 8) : Me.CheckBox16.Name = "CheckBox16" : Me.CheckBox16.Size = New System.Drawing.Size(230, 24) : Me.CheckBox16.TabIndex = 122 : Me.CheckBox16.Text = "零用金支付審核"
        Me.CheckBox17.Location = New System.Drawing.Point(715, 8) : Me.CheckBox17.Name = "CheckBox17" : Me.CheckBox17.Size = New System.Drawing.Size(230, 24) : Me.CheckBox17.TabIndex = 123 : Me.CheckBox17.Text = "零用金支付核准"
        Me.CheckBox18.Location = New System.Drawing.Point(10, 36) : Me.CheckBox18.Name = "CheckBox18" : Me.CheckBox18.Size = New System.Drawing.Size(230, 24) : Me.CheckBox18.TabIndex = 124 : Me.CheckBox18.Text = "零用金支付對帳表"
        Me.CheckBox74.Location = New System.Drawing.Point(245, 36) : Me.CheckBox74.Name = "CheckBox74" : Me.CheckBox74.Size = New System.Drawing.Size(230, 24) : Me.CheckBox74.TabIndex = 125 : Me.CheckBox74.Text = "應收帳款控制表"
        Me.CheckBox75.Location = New System.Drawing.Point(480, 36) : Me.CheckBox75.Name = "CheckBox75" : Me.CheckBox75.Size = New System.Drawing.Size(230, 24) : Me.CheckBox75.TabIndex = 126 : Me.CheckBox75.Text = "應付賬款控制表"
        Me.CheckBox76.Location = New System.Drawing.Point(715, 36) : Me.CheckBox76.Name = "CheckBox76" : Me.CheckBox76.Size = New System.Drawing.Size(230, 24) : Me.CheckBox76.TabIndex = 127 : Me.CheckBox76.Text = "支票收支申請"
        Me.CheckBox77.Location = New System.Drawing.Point(10, 64) : Me.CheckBox77.Name = "CheckBox77" : Me.CheckBox77.Size = New System.Drawing.Size(230, 24) : Me.CheckBox77.TabIndex = 128 : Me.CheckBox77.Text = "支票收支審核"
        Me.CheckBox78.Location = New System.Drawing.Point(245, 64) : Me.CheckBox78.Name = "CheckBox78" : Me.CheckBox78.Size = New System.Drawing.Size(230, 24) : Me.CheckBox78.TabIndex = 129 : Me.CheckBox78.Text = "支票收支核准"
        Me.CheckBox79.Location = New System.Drawing.Point(480, 64) : Me.CheckBox79.Name = "CheckBox79" : Me.CheckBox79.Size = New System.Drawing.Size(230, 24) : Me.CheckBox79.TabIndex = 130 : Me.CheckBox79.Text = "支票票務控制表"
        Me.CheckBox80.Location = New System.Drawing.Point(715, 64) : Me.CheckBox80.Name = "CheckBox80" : Me.CheckBox80.Size = New System.Drawing.Size(230, 24) : Me.CheckBox80.TabIndex = 131 : Me.CheckBox80.Text = "現金流量表"
        Me.CheckBox81.Location = New System.Drawing.Point(10, 92) : Me.CheckBox81.Name = "CheckBox81" : Me.CheckBox81.Size = New System.Drawing.Size(230, 24) : Me.CheckBox81.TabIndex = 132 : Me.CheckBox81.Text = "綜合損益表"
        Me.CheckBox82.Location = New System.Drawing.Point(245, 92) : Me.CheckBox82.Name = "CheckBox82" : Me.CheckBox82.Size = New System.Drawing.Size(230, 24) : Me.CheckBox82.TabIndex = 133 : Me.CheckBox82.Text = "權益變動表"
        Me.CheckBox83.Location = New System.Drawing.Point(480, 92) : Me.CheckBox83.Name = "CheckBox83" : Me.CheckBox83.Size = New System.Drawing.Size(230, 24) : Me.CheckBox83.TabIndex = 134 : Me.CheckBox83.Text = "資產負載表"
        Me.CheckBox90.Location = New System.Drawing.Point(715, 92) : Me.CheckBox90.Name = "CheckBox90" : Me.CheckBox90.Size = New System.Drawing.Size(230, 24) : Me.CheckBox90.TabIndex = 135 : Me.CheckBox90.Text = "零用金支付單一覽表"
        Me.CheckBox91.Location = New System.Drawing.Point(10, 120) : Me.CheckBox91.Name = "CheckBox91" : Me.CheckBox91.Size = New System.Drawing.Size(230, 24) : Me.CheckBox91.TabIndex = 136 : Me.CheckBox91.Text = "營運收支單申請"
        Me.CheckBox92.Location = New System.Drawing.Point(245, 120) : Me.CheckBox92.Name = "CheckBox92" : Me.CheckBox92.Size = New System.Drawing.Size(230, 24) : Me.CheckBox92.TabIndex = 137 : Me.CheckBox92.Text = "營運收支單審核"
        Me.CheckBox93.Location = New System.Drawing.Point(480, 120) : Me.CheckBox93.Name = "CheckBox93" : Me.CheckBox93.Size = New System.Drawing.Size(230, 24) : Me.CheckBox93.TabIndex = 138 : Me.CheckBox93.Text = "營運收支單一覽表"
        Me.CheckBox94.Location = New System.Drawing.Point(715, 120) : Me.CheckBox94.Name = "CheckBox94" : Me.CheckBox94.Size = New System.Drawing.Size(230, 24) : Me.CheckBox94.TabIndex = 139 : Me.CheckBox94.Text = "營運收支單對帳表"
        Me.CheckBox95.Location = New System.Drawing.Point(10, 148) : Me.CheckBox95.Name = "CheckBox95" : Me.CheckBox95.Size = New System.Drawing.Size(230, 24) : Me.CheckBox95.TabIndex = 140 : Me.CheckBox95.Text = "營運收支決算表"
        Me.CheckBox96.Location = New System.Drawing.Point(245, 148) : Me.CheckBox96.Name = "CheckBox96" : Me.CheckBox96.Size = New System.Drawing.Size(230, 24) : Me.CheckBox96.TabIndex = 141 : Me.CheckBox96.Text = "匯率管理"
        Me.CheckBox97.Location = New System.Drawing.Point(480, 148) : Me.CheckBox97.Name = "CheckBox97" : Me.CheckBox97.Size = New System.Drawing.Size(230, 24) : Me.CheckBox97.TabIndex = 142 : Me.CheckBox97.Text = "會計科目管理"
        Me.CheckBox5.Location = New System.Drawing.Point(10, 8) : Me.CheckBox5.Name = "CheckBox5" : Me.CheckBox5.Size = New System.Drawing.Size(230, 24) : Me.CheckBox5.TabIndex = 143 : Me.CheckBox5.Text = "合約執行進度"
        Me.CheckBox8.Location = New System.Drawing.Point(245, 8) : Me.CheckBox8.Name = "CheckBox8" : Me.CheckBox8.Size = New System.Drawing.Size(230, 24) : Me.CheckBox8.TabIndex = 144 : Me.CheckBox8.Text = "安培容量計算表"
        Me.CheckBox52.Location = New System.Drawing.Point(480, 8) : Me.CheckBox52.Name = "CheckBox52" : Me.CheckBox52.Size = New System.Drawing.Size(230, 24) : Me.CheckBox52.TabIndex = 145 : Me.CheckBox52.Text = "工程項目BOM表"
        Me.CheckBox53.Location = New System.Drawing.Point(715, 8) : Me.CheckBox53.Name = "CheckBox53" : Me.CheckBox53.Size = New System.Drawing.Size(230, 24) : Me.CheckBox53.TabIndex = 146 : Me.CheckBox53.Text = "工程客變單"
        Me.CheckBox54.Location = New System.Drawing.Point(10, 36) : Me.CheckBox54.Name = "CheckBox54" : Me.CheckBox54.Size = New System.Drawing.Size(230, 24) : Me.CheckBox54.TabIndex = 147 : Me.CheckBox54.Text = "工程維修單"
        Me.CheckBox104.Location = New System.Drawing.Point(245, 36) : Me.CheckBox104.Name = "CheckBox104" : Me.CheckBox104.Size = New System.Drawing.Size(230, 24) : Me.CheckBox104.TabIndex = 148 : Me.CheckBox104.Text = "工程日報表編輯"
        Me.CheckBox106.Location = New System.Drawing.Point(480, 36) : Me.CheckBox106.Name = "CheckBox106" : Me.CheckBox106.Size = New System.Drawing.Size(230, 24) : Me.CheckBox106.TabIndex = 149 : Me.CheckBox106.Text = "派工人數紀錄表"
        Me.CheckBox110.Location = New System.Drawing.Point(715, 36) : Me.CheckBox110.Name = "CheckBox110" : Me.CheckBox110.Size = New System.Drawing.Size(230, 24) : Me.CheckBox110.TabIndex = 150 : Me.CheckBox110.Text = "工程進度表"
        Me.CheckBox114.Location = New System.Drawing.Point(10, 64) : Me.CheckBox114.Name = "CheckBox114" : Me.CheckBox114.Size = New System.Drawing.Size(230, 24) : Me.CheckBox114.TabIndex = 151 : Me.CheckBox114.Text = "工程分區控制表"
        Me.CheckBox115.Location = New System.Drawing.Point(245, 64) : Me.CheckBox115.Name = "CheckBox115" : Me.CheckBox115.Size = New System.Drawing.Size(230, 24) : Me.CheckBox115.TabIndex = 152 : Me.CheckBox115.Text = "合約工程圖庫管理"
        Me.CheckBox60.Location = New System.Drawing.Point(10, 8) : Me.CheckBox60.Name = "CheckBox60" : Me.CheckBox60.Size = New System.Drawing.Size(230, 24) : Me.CheckBox60.TabIndex = 153 : Me.CheckBox60.Text = "合約利潤預估表"
        Me.CheckBox61.Location = New System.Drawing.Point(245, 8) : Me.CheckBox61.Name = "CheckBox61" : Me.CheckBox61.Size = New System.Drawing.Size(230, 24) : Me.CheckBox61.TabIndex = 154 : Me.CheckBox61.Text = "合約文件簽回存檔"
        Me.CheckBox62.Location = New System.Drawing.Point(480, 8) : Me.CheckBox62.Name = "CheckBox62" : Me.CheckBox62.Size = New System.Drawing.Size(230, 24) : Me.CheckBox62.TabIndex = 155 : Me.CheckBox62.Text = "合約文件簽核控制表"
        Me.CheckBox98.Location = New System.Drawing.Point(715, 8) : Me.CheckBox98.Name = "CheckBox98" : Me.CheckBox98.Size = New System.Drawing.Size(230, 24) : Me.CheckBox98.TabIndex = 156 : Me.CheckBox98.Text = "合約本文"
        Me.CheckBox99.Location = New System.Drawing.Point(10, 36) : Me.CheckBox99.Name = "CheckBox99" : Me.CheckBox99.Size = New System.Drawing.Size(230, 24) : Me.CheckBox99.TabIndex = 157 : Me.CheckBox99.Text = "客戶資料表"
        Me.CheckBox100.Location = New System.Drawing.Point(245, 36) : Me.CheckBox100.Name = "CheckBox100" : Me.CheckBox100.Size = New System.Drawing.Size(230, 24) : Me.CheckBox100.TabIndex = 158 : Me.CheckBox100.Text = "合約模組設定"
        Me.CheckBox105.Location = New System.Drawing.Point(480, 36) : Me.CheckBox105.Name = "CheckBox105" : Me.CheckBox105.Size = New System.Drawing.Size(230, 24) : Me.CheckBox105.TabIndex = 159 : Me.CheckBox105.Text = "合約驗收單1"
        Me.CheckBox107.Location = New System.Drawing.Point(715, 36) : Me.CheckBox107.Name = "CheckBox107" : Me.CheckBox107.Size = New System.Drawing.Size(230, 24) : Me.CheckBox107.TabIndex = 160 : Me.CheckBox107.Text = "合約報價單審核"
        Me.CheckBox108.Location = New System.Drawing.Point(10, 64) : Me.CheckBox108.Name = "CheckBox108" : Me.CheckBox108.Size = New System.Drawing.Size(230, 24) : Me.CheckBox108.TabIndex = 161 : Me.CheckBox108.Text = "合約驗收控制表1"
        Me.CheckBox109.Location = New System.Drawing.Point(245, 64) : Me.CheckBox109.Name = "CheckBox109" : Me.CheckBox109.Size = New System.Drawing.Size(230, 24) : Me.CheckBox109.TabIndex = 162 : Me.CheckBox109.Text = "合約結案控制表1"
        Me.CheckBox116.Location = New System.Drawing.Point(480, 64) : Me.CheckBox116.Name = "CheckBox116" : Me.CheckBox116.Size = New System.Drawing.Size(230, 24) : Me.CheckBox116.TabIndex = 163 : Me.CheckBox116.Text = "合約報價單"
        Me.CheckBox123.Location = New System.Drawing.Point(715, 64) : Me.CheckBox123.Name = "CheckBox123" : Me.CheckBox123.Size = New System.Drawing.Size(230, 24) : Me.CheckBox123.TabIndex = 164 : Me.CheckBox123.Text = "合約請款控制表"
        Me.CheckBox124.Location = New System.Drawing.Point(10, 92) : Me.CheckBox124.Name = "CheckBox124" : Me.CheckBox124.Size = New System.Drawing.Size(230, 24) : Me.CheckBox124.TabIndex = 165 : Me.CheckBox124.Text = "合約請款單"
        Me.CheckBox125.Location = New System.Drawing.Point(245, 92) : Me.CheckBox125.Name = "CheckBox125" : Me.CheckBox125.Size = New System.Drawing.Size(230, 24) : Me.CheckBox125.TabIndex = 166 : Me.CheckBox125.Text = "合約驗收控制表"
        Me.CheckBox126.Location = New System.Drawing.Point(480, 92) : Me.CheckBox126.Name = "CheckBox126" : Me.CheckBox126.Size = New System.Drawing.Size(230, 24) : Me.CheckBox126.TabIndex = 167 : Me.CheckBox126.Text = "合約驗收單"
        Me.CheckBox127.Location = New System.Drawing.Point(715, 92) : Me.CheckBox127.Name = "CheckBox127" : Me.CheckBox127.Size = New System.Drawing.Size(230, 24) : Me.CheckBox127.TabIndex = 168 : Me.CheckBox127.Text = "合約保固書"
        Me.CheckBox128.Location = New System.Drawing.Point(10, 120) : Me.CheckBox128.Name = "CheckBox128" : Me.CheckBox128.Size = New System.Drawing.Size(230, 24) : Me.CheckBox128.TabIndex = 169 : Me.CheckBox128.Text = "合約結案控制表"
        Me.小間距1_ch.Location = New System.Drawing.Point(980, 360) : Me.小間距1_ch.Name = "小間距1_ch" : Me.小間距1_ch.Size = New System.Drawing.Size(80, 24) : Me.小間距1_ch.TabIndex = 170 : Me.小間距1_ch.Text = "小間距"
        Me.中間距1_ch.Location = New System.Drawing.Point(980, 390) : Me.中間距1_ch.Name = "中間距1_ch" : Me.中間距1_ch.Size = New System.Drawing.Size(80, 24) : Me.中間距1_ch.TabIndex = 171 : Me.中間距1_ch.Text = "中間距"
        Me.大間距1_ch.Location = New System.Drawing.Point(980, 420) : Me.大間距1_ch.Name = "大間距1_ch" : Me.大間距1_ch.Size = New System.Drawing.Size(80, 24) : Me.大間距1_ch.TabIndex = 172 : Me.大間距1_ch.Text = "大間距"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        '系統使用者管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1340, 780)
        Me.Controls.Add(Me.清單_dgv)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.帳號_tb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.密碼_tb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.部門_cb)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.處別_cb)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.課別_cb)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.組別_cb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.職稱_cb)
        Me.Controls.Add(Me.級別_cb)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NAS帳號_tb)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.NAS密碼_tb)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.確認新增_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.顯示密碼_bt)
        Me.Controls.Add(Me.隱藏密碼_bt)
        Me.Controls.Add(Me.導出_bt)
        Me.Controls.Add(Me.修改1_bt)
        Me.Controls.Add(Me.指定預設權限_bt)
        Me.Controls.Add(Me.預設權限_dgv)
        Me.Controls.Add(Me.系統權限)
        Me.Controls.Add(Me.小間距1_ch)
        Me.Controls.Add(Me.中間距1_ch)
        Me.Controls.Add(Me.大間距1_ch)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "系統使用者管理"
        Me.Text = "系統使用者管理"
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.預設權限_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.系統權限.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Public Sub New()
        InitializeComponent()
        ds = New DataSet
        ds1 = New DataSet
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
