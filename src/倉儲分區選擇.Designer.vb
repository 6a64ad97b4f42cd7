<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 倉儲分區選擇
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.總部_cb = New System.Windows.Forms.CheckBox()
        Me.區域_cb = New System.Windows.Forms.CheckBox()
        Me.工地_cb = New System.Windows.Forms.CheckBox()
        Me.確認_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '總部_cb
        '
        Me.總部_cb.AutoSize = True
        Me.總部_cb.Location = New System.Drawing.Point(8, 8)
        Me.總部_cb.Name = "總部_cb"
        Me.總部_cb.Size = New System.Drawing.Size(51, 20)
        Me.總部_cb.TabIndex = 0
        Me.總部_cb.Text = "總部"
        Me.總部_cb.UseVisualStyleBackColor = True
        '
        '區域_cb
        '
        Me.區域_cb.AutoSize = True
        Me.區域_cb.Location = New System.Drawing.Point(125, 8)
        Me.區域_cb.Name = "區域_cb"
        Me.區域_cb.Size = New System.Drawing.Size(51, 20)
        Me.區域_cb.TabIndex = 1
        Me.區域_cb.Text = "區域"
        Me.區域_cb.UseVisualStyleBackColor = True
        '
        '工地_cb
        '
        Me.工地_cb.AutoSize = True
        Me.工地_cb.Location = New System.Drawing.Point(223, 8)
        Me.工地_cb.Name = "工地_cb"
        Me.工地_cb.Size = New System.Drawing.Size(51, 20)
        Me.工地_cb.TabIndex = 2
        Me.工地_cb.Text = "工地"
        Me.工地_cb.UseVisualStyleBackColor = True
        '
        '確認_bt
        '
        Me.確認_bt.Location = New System.Drawing.Point(5, 31)
        Me.確認_bt.Name = "確認_bt"
        Me.確認_bt.Size = New System.Drawing.Size(343, 41)
        Me.確認_bt.TabIndex = 3
        Me.確認_bt.Text = "確認/OK"
        Me.確認_bt.UseVisualStyleBackColor = True
        '
        '倉儲分區選擇
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 78)
        Me.Controls.Add(Me.確認_bt)
        Me.Controls.Add(Me.工地_cb)
        Me.Controls.Add(Me.區域_cb)
        Me.Controls.Add(Me.總部_cb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "倉儲分區選擇"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pemilihan Partisi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 總部_cb As CheckBox
    Friend WithEvents 區域_cb As CheckBox
    Friend WithEvents 工地_cb As CheckBox
    Friend WithEvents 確認_bt As Button
End Class
