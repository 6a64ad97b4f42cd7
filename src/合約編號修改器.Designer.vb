<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 合約編號修改器
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 原合約編號_lb As Label
    Friend WithEvents 原合約編號_tb As TextBox
    Friend WithEvents 新合約編號_lb As Label
    Friend WithEvents 公司_cb As ComboBox
    Friend WithEvents 甲方_tb As TextBox
    Friend WithEvents 排序_tb As TextBox
    Friend WithEvents 尾序_tb As TextBox
    Friend WithEvents 確定_bt As Button
    Friend WithEvents 取消_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.原合約編號_lb = New Label()
        Me.原合約編號_tb = New TextBox()
        Me.新合約編號_lb = New Label()
        Me.公司_cb = New ComboBox()
        Me.甲方_tb = New TextBox()
        Me.排序_tb = New TextBox()
        Me.尾序_tb = New TextBox()
        Me.確定_bt = New Button()
        Me.取消_bt = New Button()
        Me.SuspendLayout()
        Me.原合約編號_lb.AutoSize = True
        Me.原合約編號_lb.Location = New Point(12, 15)
        Me.原合約編號_lb.Name = "原合約編號_lb"
        Me.原合約編號_lb.Text = "原合約編號"
        Me.原合約編號_tb.Location = New Point(100, 12)
        Me.原合約編號_tb.Name = "原合約編號_tb"
        Me.原合約編號_tb.ReadOnly = True
        Me.原合約編號_tb.Size = New Size(330, 22)
        Me.原合約編號_tb.TabIndex = 0
        Me.新合約編號_lb.AutoSize = True
        Me.新合約編號_lb.Location = New Point(12, 49)
        Me.新合約編號_lb.Name = "新合約編號_lb"
        Me.新合約編號_lb.Text = "新合約編號"
        Me.公司_cb.DropDownStyle = ComboBoxStyle.DropDownList
        Me.公司_cb.Items.AddRange(New Object() {"MIVETRO", "VALMELOR"})
        Me.公司_cb.Location = New Point(100, 46)
        Me.公司_cb.Name = "公司_cb"
        Me.公司_cb.Size = New Size(100, 22)
        Me.公司_cb.TabIndex = 1
        Me.甲方_tb.Location = New Point(206, 46)
        Me.甲方_tb.Name = "甲方_tb"
        Me.甲方_tb.Size = New Size(80, 22)
        Me.甲方_tb.TabIndex = 2
        Me.排序_tb.Location = New Point(292, 46)
        Me.排序_tb.Name = "排序_tb"
        Me.排序_tb.Size = New Size(80, 22)
        Me.排序_tb.TabIndex = 3
        Me.尾序_tb.Location = New Point(378, 46)
        Me.尾序_tb.Name = "尾序_tb"
        Me.尾序_tb.Size = New Size(52, 22)
        Me.尾序_tb.TabIndex = 4
        Me.確定_bt.Location = New Point(264, 84)
        Me.確定_bt.Name = "確定_bt"
        Me.確定_bt.Size = New Size(80, 26)
        Me.確定_bt.TabIndex = 5
        Me.確定_bt.Text = "確定"
        Me.取消_bt.Location = New Point(350, 84)
        Me.取消_bt.Name = "取消_bt"
        Me.取消_bt.Size = New Size(80, 26)
        Me.取消_bt.TabIndex = 6
        Me.取消_bt.Text = "取消"
        Me.AcceptButton = Me.確定_bt
        Me.CancelButton = Me.取消_bt
        Me.ClientSize = New Size(444, 122)
        Me.Controls.AddRange(New Control() {Me.原合約編號_lb, Me.原合約編號_tb, Me.新合約編號_lb, Me.公司_cb, Me.甲方_tb, Me.排序_tb, Me.尾序_tb, Me.確定_bt, Me.取消_bt})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "合約編號修改器"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "合約編號修改器"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
