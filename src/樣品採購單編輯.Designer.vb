<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 樣品採購單編輯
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

    Friend WithEvents 全部取消_bt As System.Windows.Forms.Button
    Friend WithEvents 全部選擇_bt As System.Windows.Forms.Button
    Friend WithEvents 已生未核准的採購單_lb As System.Windows.Forms.Label
    Friend WithEvents 文字_lb As System.Windows.Forms.Label
    Friend WithEvents 核准請購未生成_lb As System.Windows.Forms.Label
    Friend WithEvents 簡稱_lb As System.Windows.Forms.Label
    Friend WithEvents 總金額_lb As System.Windows.Forms.Label
    Friend WithEvents 語言_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 選擇公司_lb As System.Windows.Forms.Label
    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 重新整理_tsm As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.請購單_dgv = New System.Windows.Forms.DataGridView()
        Me.郵件_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.電話_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.使用地點_tb = New System.Windows.Forms.TextBox()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.廠商_cb = New System.Windows.Forms.ComboBox()
        Me.供應商編碼_tb = New System.Windows.Forms.TextBox()
        Me.採購單_dgv = New System.Windows.Forms.DataGridView()
        Me.傳真_tb = New System.Windows.Forms.TextBox()
        Me.折扣比_tb = New System.Windows.Forms.TextBox()
        Me.稅金計算_ch = New System.Windows.Forms.CheckBox()
        Me.稅金比_tb = New System.Windows.Forms.TextBox()
        Me.列印成詢價單_bt = New System.Windows.Forms.Button()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.核對日期_tb = New System.Windows.Forms.TextBox()
        Me.核對員_tb = New System.Windows.Forms.TextBox()
        Me.類別管理_cb = New System.Windows.Forms.ComboBox()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.修改的採購單存檔_bt = New System.Windows.Forms.Button()
        Me.生成採購單_bt = New System.Windows.Forms.Button()
        Me.退回請購訂單_bt = New System.Windows.Forms.Button()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.折扣金額_tb = New System.Windows.Forms.TextBox()
        Me.稅金金額_tb = New System.Windows.Forms.TextBox()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.已生未核准的採購單_lb = New System.Windows.Forms.Label()
        Me.文字_lb = New System.Windows.Forms.Label()
        Me.核准請購未生成_lb = New System.Windows.Forms.Label()
        Me.簡稱_lb = New System.Windows.Forms.Label()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.請購單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.採購單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.重新整理_tsm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.請購單_dgv.Location = New System.Drawing.Point(10, 35)
        Me.請購單_dgv.Size = New System.Drawing.Size(330, 380)
        Me.請購單_dgv.Name = "請購單_dgv"
        Me.請購單_dgv.TabIndex = 0
        Me.請購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.請購單_dgv.RowTemplate.Height = 24
        Me.請購單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.郵件_tb.Location = New System.Drawing.Point(948, 105)
        Me.郵件_tb.Size = New System.Drawing.Size(200, 23)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.TabIndex = 1
        Me.地址_tb.Location = New System.Drawing.Point(350, 105)
        Me.地址_tb.Size = New System.Drawing.Size(300, 23)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.TabIndex = 2
        Me.電話_tb.Location = New System.Drawing.Point(656, 105)
        Me.電話_tb.Size = New System.Drawing.Size(140, 23)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.TabIndex = 3
        Me.採購單號_tb.Location = New System.Drawing.Point(652, 45)
        Me.採購單號_tb.Size = New System.Drawing.Size(180, 23)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.TabIndex = 4
        Me.使用地點_tb.Location = New System.Drawing.Point(984, 45)
        Me.使用地點_tb.Size = New System.Drawing.Size(250, 23)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.TabIndex = 5
        Me.需求日期_dtp.Location = New System.Drawing.Point(838, 45)
        Me.需求日期_dtp.Size = New System.Drawing.Size(140, 23)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.TabIndex = 6
        Me.選擇公司_cb.Location = New System.Drawing.Point(446, 45)
        Me.選擇公司_cb.Size = New System.Drawing.Size(200, 23)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.TabIndex = 7
        Me.選擇公司_cb.FormattingEnabled = True
        Me.選擇公司_cb.Items.AddRange(New Object() {"PT MIVENO INDUSTRIAL", "PT ZALRILOR"})
        Me.明細_dgv.Location = New System.Drawing.Point(350, 210)
        Me.明細_dgv.Size = New System.Drawing.Size(1140, 480)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.TabIndex = 8
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_dgv.RowTemplate.Height = 24
        Me.明細_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.廠商_cb.Location = New System.Drawing.Point(678, 75)
        Me.廠商_cb.Size = New System.Drawing.Size(250, 23)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.TabIndex = 9
        Me.廠商_cb.FormattingEnabled = True
        Me.供應商編碼_tb.Location = New System.Drawing.Point(934, 75)
        Me.供應商編碼_tb.Size = New System.Drawing.Size(100, 23)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.TabIndex = 10
        Me.採購單_dgv.Location = New System.Drawing.Point(10, 445)
        Me.採購單_dgv.Size = New System.Drawing.Size(330, 440)
        Me.採購單_dgv.Name = "採購單_dgv"
        Me.採購單_dgv.TabIndex = 11
        Me.採購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.採購單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.採購單_dgv.RowTemplate.Height = 24
        Me.採購單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.傳真_tb.Location = New System.Drawing.Point(802, 105)
        Me.傳真_tb.Size = New System.Drawing.Size(140, 23)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.TabIndex = 12
        Me.折扣比_tb.Location = New System.Drawing.Point(350, 700)
        Me.折扣比_tb.Size = New System.Drawing.Size(60, 23)
        Me.折扣比_tb.Name = "折扣比_tb"
        Me.折扣比_tb.TabIndex = 13
        Me.稅金計算_ch.Location = New System.Drawing.Point(562, 700)
        Me.稅金計算_ch.Size = New System.Drawing.Size(90, 23)
        Me.稅金計算_ch.Name = "稅金計算_ch"
        Me.稅金計算_ch.TabIndex = 14
        Me.稅金計算_ch.Text = "稅金計算"
        Me.稅金計算_ch.UseVisualStyleBackColor = True
        Me.稅金比_tb.Location = New System.Drawing.Point(658, 700)
        Me.稅金比_tb.Size = New System.Drawing.Size(60, 23)
        Me.稅金比_tb.Name = "稅金比_tb"
        Me.稅金比_tb.TabIndex = 15
        Me.列印成詢價單_bt.Location = New System.Drawing.Point(1050, 170)
        Me.列印成詢價單_bt.Size = New System.Drawing.Size(130, 30)
        Me.列印成詢價單_bt.Name = "列印成詢價單_bt"
        Me.列印成詢價單_bt.TabIndex = 16
        Me.列印成詢價單_bt.Text = "列印成詢價單"
        Me.列印成詢價單_bt.UseVisualStyleBackColor = True
        Me.尋價日期_tb.Location = New System.Drawing.Point(456, 135)
        Me.尋價日期_tb.Size = New System.Drawing.Size(100, 23)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.TabIndex = 17
        Me.詢價員_tb.Location = New System.Drawing.Point(350, 135)
        Me.詢價員_tb.Size = New System.Drawing.Size(100, 23)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.TabIndex = 18
        Me.核對日期_tb.Location = New System.Drawing.Point(668, 135)
        Me.核對日期_tb.Size = New System.Drawing.Size(100, 23)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.TabIndex = 19
        Me.核對員_tb.Location = New System.Drawing.Point(562, 135)
        Me.核對員_tb.Size = New System.Drawing.Size(100, 23)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.TabIndex = 20
        Me.類別管理_cb.Location = New System.Drawing.Point(446, 75)
        Me.類別管理_cb.Size = New System.Drawing.Size(140, 23)
        Me.類別管理_cb.Name = "類別管理_cb"
        Me.類別管理_cb.TabIndex = 21
        Me.類別管理_cb.FormattingEnabled = True
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(592, 75)
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(80, 23)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.TabIndex = 22
        Me.修改的採購單存檔_bt.Location = New System.Drawing.Point(758, 170)
        Me.修改的採購單存檔_bt.Size = New System.Drawing.Size(150, 30)
        Me.修改的採購單存檔_bt.Name = "修改的採購單存檔_bt"
        Me.修改的採購單存檔_bt.TabIndex = 23
        Me.修改的採購單存檔_bt.Text = "修改的採購單存檔"
        Me.修改的採購單存檔_bt.UseVisualStyleBackColor = True
        Me.生成採購單_bt.Location = New System.Drawing.Point(622, 170)
        Me.生成採購單_bt.Size = New System.Drawing.Size(130, 30)
        Me.生成採購單_bt.Name = "生成採購單_bt"
        Me.生成採購單_bt.TabIndex = 24
        Me.生成採購單_bt.Text = "生成採購單"
        Me.生成採購單_bt.UseVisualStyleBackColor = True
        Me.退回請購訂單_bt.Location = New System.Drawing.Point(914, 170)
        Me.退回請購訂單_bt.Size = New System.Drawing.Size(130, 30)
        Me.退回請購訂單_bt.Name = "退回請購訂單_bt"
        Me.退回請購訂單_bt.TabIndex = 25
        Me.退回請購訂單_bt.Text = "退回請購訂單"
        Me.退回請購訂單_bt.UseVisualStyleBackColor = True
        Me.小間距1_ch.Location = New System.Drawing.Point(648, 10)
        Me.小間距1_ch.Size = New System.Drawing.Size(90, 23)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.TabIndex = 26
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.UseVisualStyleBackColor = True
        Me.小間距1_ch.Checked = True
        Me.中間距1_ch.Location = New System.Drawing.Point(552, 10)
        Me.中間距1_ch.Size = New System.Drawing.Size(90, 23)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.TabIndex = 27
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.UseVisualStyleBackColor = True
        Me.大間距1_ch.Location = New System.Drawing.Point(456, 10)
        Me.大間距1_ch.Size = New System.Drawing.Size(90, 23)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.TabIndex = 28
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.UseVisualStyleBackColor = True
        Me.總金額_tb.Location = New System.Drawing.Point(966, 700)
        Me.總金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.TabIndex = 29
        Me.折扣金額_tb.Location = New System.Drawing.Point(416, 700)
        Me.折扣金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.折扣金額_tb.Name = "折扣金額_tb"
        Me.折扣金額_tb.TabIndex = 30
        Me.稅金金額_tb.Location = New System.Drawing.Point(724, 700)
        Me.稅金金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.稅金金額_tb.Name = "稅金金額_tb"
        Me.稅金金額_tb.TabIndex = 31
        Me.全部取消_bt.Location = New System.Drawing.Point(486, 170)
        Me.全部取消_bt.Size = New System.Drawing.Size(130, 30)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.TabIndex = 32
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.UseVisualStyleBackColor = True
        Me.全部選擇_bt.Location = New System.Drawing.Point(350, 170)
        Me.全部選擇_bt.Size = New System.Drawing.Size(130, 30)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.TabIndex = 33
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.UseVisualStyleBackColor = True
        Me.已生未核准的採購單_lb.Location = New System.Drawing.Point(10, 420)
        Me.已生未核准的採購單_lb.Size = New System.Drawing.Size(330, 23)
        Me.已生未核准的採購單_lb.Name = "已生未核准的採購單_lb"
        Me.已生未核准的採購單_lb.TabIndex = 34
        Me.已生未核准的採購單_lb.Text = "已生未核准的採購單"
        Me.已生未核准的採購單_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.文字_lb.Location = New System.Drawing.Point(744, 10)
        Me.文字_lb.Size = New System.Drawing.Size(300, 23)
        Me.文字_lb.Name = "文字_lb"
        Me.文字_lb.TabIndex = 35
        Me.文字_lb.Text = "文字"
        Me.文字_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.核准請購未生成_lb.Location = New System.Drawing.Point(10, 10)
        Me.核准請購未生成_lb.Size = New System.Drawing.Size(330, 23)
        Me.核准請購未生成_lb.Name = "核准請購未生成_lb"
        Me.核准請購未生成_lb.TabIndex = 36
        Me.核准請購未生成_lb.Text = "核准請購未生成"
        Me.核准請購未生成_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.簡稱_lb.Location = New System.Drawing.Point(350, 75)
        Me.簡稱_lb.Size = New System.Drawing.Size(90, 23)
        Me.簡稱_lb.Name = "簡稱_lb"
        Me.簡稱_lb.TabIndex = 37
        Me.簡稱_lb.Text = "簡稱"
        Me.簡稱_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.總金額_lb.Location = New System.Drawing.Point(870, 700)
        Me.總金額_lb.Size = New System.Drawing.Size(90, 23)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.TabIndex = 38
        Me.總金額_lb.Text = "總金額"
        Me.總金額_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.語言_dgv.Location = New System.Drawing.Point(1320, 770)
        Me.語言_dgv.Size = New System.Drawing.Size(170, 90)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.TabIndex = 39
        Me.語言_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Visible = False
        Me.選擇公司_lb.Location = New System.Drawing.Point(350, 45)
        Me.選擇公司_lb.Size = New System.Drawing.Size(90, 23)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.TabIndex = 40
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.語轉扭_bt.Location = New System.Drawing.Point(350, 10)
        Me.語轉扭_bt.Size = New System.Drawing.Size(100, 30)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.TabIndex = 41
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
        Me.Controls.Add(Me.大間距1_ch)
        Me.Controls.Add(Me.中間距1_ch)
        Me.Controls.Add(Me.小間距1_ch)
        Me.Controls.Add(Me.文字_lb)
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
        Me.Controls.Add(Me.地址_tb)
        Me.Controls.Add(Me.電話_tb)
        Me.Controls.Add(Me.傳真_tb)
        Me.Controls.Add(Me.郵件_tb)
        Me.Controls.Add(Me.詢價員_tb)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.Controls.Add(Me.核對員_tb)
        Me.Controls.Add(Me.核對日期_tb)
        Me.Controls.Add(Me.全部選擇_bt)
        Me.Controls.Add(Me.全部取消_bt)
        Me.Controls.Add(Me.生成採購單_bt)
        Me.Controls.Add(Me.修改的採購單存檔_bt)
        Me.Controls.Add(Me.退回請購訂單_bt)
        Me.Controls.Add(Me.列印成詢價單_bt)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.折扣比_tb)
        Me.Controls.Add(Me.折扣金額_tb)
        Me.Controls.Add(Me.稅金計算_ch)
        Me.Controls.Add(Me.稅金比_tb)
        Me.Controls.Add(Me.稅金金額_tb)
        Me.Controls.Add(Me.總金額_lb)
        Me.Controls.Add(Me.總金額_tb)
        Me.Controls.Add(Me.語言_dgv)
        Me.Name = "樣品採購單編輯"
        Me.Text = "行政物料採購單生成"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.請購單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.採購單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
