<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LoginForm1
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.伺服器區域_lb = New System.Windows.Forms.Label()
        Me.伺服器區域_cb = New System.Windows.Forms.ComboBox()
        Me.帳號_lb = New System.Windows.Forms.Label()
        Me.帳號_tb = New System.Windows.Forms.TextBox()
        Me.密碼_lb = New System.Windows.Forms.Label()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.登入_bt = New System.Windows.Forms.Button()
        Me.取消_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '伺服器區域_lb
        '
        Me.伺服器區域_lb.AutoSize = True
        Me.伺服器區域_lb.Location = New System.Drawing.Point(20, 23)
        Me.伺服器區域_lb.Name = "伺服器區域_lb"
        Me.伺服器區域_lb.Size = New System.Drawing.Size(77, 16)
        Me.伺服器區域_lb.TabIndex = 0
        Me.伺服器區域_lb.Text = "伺服器區域"
        '
        '伺服器區域_cb
        '
        Me.伺服器區域_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.伺服器區域_cb.FormattingEnabled = True
        Me.伺服器區域_cb.Location = New System.Drawing.Point(110, 20)
        Me.伺服器區域_cb.Name = "伺服器區域_cb"
        Me.伺服器區域_cb.Size = New System.Drawing.Size(200, 24)
        Me.伺服器區域_cb.TabIndex = 1
        '
        '帳號_lb
        '
        Me.帳號_lb.AutoSize = True
        Me.帳號_lb.Location = New System.Drawing.Point(20, 63)
        Me.帳號_lb.Name = "帳號_lb"
        Me.帳號_lb.Size = New System.Drawing.Size(37, 16)
        Me.帳號_lb.TabIndex = 2
        Me.帳號_lb.Text = "帳號"
        '
        '帳號_tb
        '
        Me.帳號_tb.Location = New System.Drawing.Point(110, 60)
        Me.帳號_tb.Name = "帳號_tb"
        Me.帳號_tb.Size = New System.Drawing.Size(200, 23)
        Me.帳號_tb.TabIndex = 3
        '
        '密碼_lb
        '
        Me.密碼_lb.AutoSize = True
        Me.密碼_lb.Location = New System.Drawing.Point(20, 103)
        Me.密碼_lb.Name = "密碼_lb"
        Me.密碼_lb.Size = New System.Drawing.Size(37, 16)
        Me.密碼_lb.TabIndex = 4
        Me.密碼_lb.Text = "密碼"
        '
        '密碼_tb
        '
        Me.密碼_tb.Location = New System.Drawing.Point(110, 100)
        Me.密碼_tb.Name = "密碼_tb"
        Me.密碼_tb.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.密碼_tb.Size = New System.Drawing.Size(200, 23)
        Me.密碼_tb.TabIndex = 5
        '
        '登入_bt
        '
        Me.登入_bt.Location = New System.Drawing.Point(110, 145)
        Me.登入_bt.Name = "登入_bt"
        Me.登入_bt.Size = New System.Drawing.Size(94, 30)
        Me.登入_bt.TabIndex = 6
        Me.登入_bt.Text = "登入"
        Me.登入_bt.UseVisualStyleBackColor = True
        '
        '取消_bt
        '
        Me.取消_bt.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.取消_bt.Location = New System.Drawing.Point(216, 145)
        Me.取消_bt.Name = "取消_bt"
        Me.取消_bt.Size = New System.Drawing.Size(94, 30)
        Me.取消_bt.TabIndex = 7
        Me.取消_bt.Text = "取消"
        Me.取消_bt.UseVisualStyleBackColor = True
        '
        'LoginForm1
        '
        Me.AcceptButton = Me.登入_bt
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.取消_bt
        Me.ClientSize = New System.Drawing.Size(334, 195)
        Me.Controls.Add(Me.取消_bt)
        Me.Controls.Add(Me.登入_bt)
        Me.Controls.Add(Me.密碼_tb)
        Me.Controls.Add(Me.密碼_lb)
        Me.Controls.Add(Me.帳號_tb)
        Me.Controls.Add(Me.帳號_lb)
        Me.Controls.Add(Me.伺服器區域_cb)
        Me.Controls.Add(Me.伺服器區域_lb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MIVETRO-VALMELOR-ERP-SYS"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 伺服器區域_lb As System.Windows.Forms.Label
    Friend WithEvents 伺服器區域_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 帳號_lb As System.Windows.Forms.Label
    Friend WithEvents 帳號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 密碼_lb As System.Windows.Forms.Label
    Friend WithEvents 密碼_tb As System.Windows.Forms.TextBox
    Friend WithEvents 登入_bt As System.Windows.Forms.Button
    Friend WithEvents 取消_bt As System.Windows.Forms.Button
End Class
