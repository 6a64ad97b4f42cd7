<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 合約文件圖庫管理
    Inherits System.Windows.Forms.Form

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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.文件號_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.版本_tb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.文檔類型_cb = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.副檔名_tb = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.上傳日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.文檔說明1_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.文檔說明2_tb = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.文檔說明3_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "合約號"
        '
        '合約號_tb
        '
        Me.合約號_tb.Location = New System.Drawing.Point(100, 15)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.Size = New System.Drawing.Size(300, 23)
        Me.合約號_tb.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "文件號"
        '
        '文件號_tb
        '
        Me.文件號_tb.Location = New System.Drawing.Point(100, 45)
        Me.文件號_tb.Name = "文件號_tb"
        Me.文件號_tb.Size = New System.Drawing.Size(300, 23)
        Me.文件號_tb.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "版本"
        '
        '版本_tb
        '
        Me.版本_tb.Location = New System.Drawing.Point(100, 75)
        Me.版本_tb.Name = "版本_tb"
        Me.版本_tb.Size = New System.Drawing.Size(300, 23)
        Me.版本_tb.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "文檔類型"
        '
        '文檔類型_cb
        '
        Me.文檔類型_cb.Location = New System.Drawing.Point(100, 105)
        Me.文檔類型_cb.Name = "文檔類型_cb"
        Me.文檔類型_cb.Size = New System.Drawing.Size(300, 23)
        Me.文檔類型_cb.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "檔案名稱"
        '
        '檔案名稱_tb
        '
        Me.檔案名稱_tb.Location = New System.Drawing.Point(100, 135)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(300, 23)
        Me.檔案名稱_tb.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "副檔名"
        '
        '副檔名_tb
        '
        Me.副檔名_tb.Location = New System.Drawing.Point(100, 165)
        Me.副檔名_tb.Name = "副檔名_tb"
        Me.副檔名_tb.Size = New System.Drawing.Size(300, 23)
        Me.副檔名_tb.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "上傳日期"
        '
        '上傳日期_dtp
        '
        Me.上傳日期_dtp.Location = New System.Drawing.Point(100, 195)
        Me.上傳日期_dtp.Name = "上傳日期_dtp"
        Me.上傳日期_dtp.Size = New System.Drawing.Size(300, 23)
        Me.上傳日期_dtp.TabIndex = 13
        Me.上傳日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.上傳日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 23)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "繁體中文"
        '
        '文檔說明1_tb
        '
        Me.文檔說明1_tb.Location = New System.Drawing.Point(100, 225)
        Me.文檔說明1_tb.Name = "文檔說明1_tb"
        Me.文檔說明1_tb.Size = New System.Drawing.Size(300, 23)
        Me.文檔說明1_tb.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 258)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 23)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "English"
        '
        '文檔說明2_tb
        '
        Me.文檔說明2_tb.Location = New System.Drawing.Point(100, 255)
        Me.文檔說明2_tb.Name = "文檔說明2_tb"
        Me.文檔說明2_tb.Size = New System.Drawing.Size(300, 23)
        Me.文檔說明2_tb.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 288)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 23)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Indonesian"
        '
        '文檔說明3_tb
        '
        Me.文檔說明3_tb.Location = New System.Drawing.Point(100, 285)
        Me.文檔說明3_tb.Name = "文檔說明3_tb"
        Me.文檔說明3_tb.Size = New System.Drawing.Size(300, 23)
        Me.文檔說明3_tb.TabIndex = 19
        '
        '合約文件圖庫管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 330)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.合約號_tb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.文件號_tb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.版本_tb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.文檔類型_cb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.副檔名_tb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.上傳日期_dtp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.文檔說明1_tb)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.文檔說明2_tb)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.文檔說明3_tb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "合約文件圖庫管理"
        Me.Text = "合約文件圖庫管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 合約號_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 文件號_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 版本_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 文檔類型_cb As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 檔案名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 副檔名_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 上傳日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 文檔說明1_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 文檔說明2_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 文檔說明3_tb As System.Windows.Forms.TextBox
End Class
