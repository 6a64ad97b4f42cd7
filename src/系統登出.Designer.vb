<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 系統登出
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
        Me.訊息_lb = New System.Windows.Forms.Label()
        Me.重新登入_bt = New System.Windows.Forms.Button()
        Me.繼續使用_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '訊息_lb
        '
        Me.訊息_lb.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.訊息_lb.Location = New System.Drawing.Point(12, 15)
        Me.訊息_lb.Name = "訊息_lb"
        Me.訊息_lb.Size = New System.Drawing.Size(336, 60)
        Me.訊息_lb.TabIndex = 0
        Me.訊息_lb.Text = "系統閒置時間已到，請重新登入。"
        Me.訊息_lb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '重新登入_bt
        '
        Me.重新登入_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.重新登入_bt.Location = New System.Drawing.Point(60, 88)
        Me.重新登入_bt.Name = "重新登入_bt"
        Me.重新登入_bt.Size = New System.Drawing.Size(110, 30)
        Me.重新登入_bt.TabIndex = 1
        Me.重新登入_bt.Text = "重新登入"
        Me.重新登入_bt.UseVisualStyleBackColor = True
        '
        '繼續使用_bt
        '
        Me.繼續使用_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.繼續使用_bt.Location = New System.Drawing.Point(190, 88)
        Me.繼續使用_bt.Name = "繼續使用_bt"
        Me.繼續使用_bt.Size = New System.Drawing.Size(110, 30)
        Me.繼續使用_bt.TabIndex = 2
        Me.繼續使用_bt.Text = "繼續使用"
        Me.繼續使用_bt.UseVisualStyleBackColor = True
        '
        '系統登出
        '
        Me.AcceptButton = Me.重新登入_bt
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.繼續使用_bt
        Me.ClientSize = New System.Drawing.Size(360, 135)
        Me.Controls.Add(Me.繼續使用_bt)
        Me.Controls.Add(Me.重新登入_bt)
        Me.Controls.Add(Me.訊息_lb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "系統登出"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系統登出"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents 訊息_lb As System.Windows.Forms.Label
    Friend WithEvents 重新登入_bt As System.Windows.Forms.Button
    Friend WithEvents 繼續使用_bt As System.Windows.Forms.Button
End Class
