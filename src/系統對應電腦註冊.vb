<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 系統對應電腦註冊
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '系統對應電腦註冊
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "系統對應電腦註冊"
        Me.Text = "系統對應電腦註冊"
        Me.ResumeLayout(False)
    End Sub

    Private Sub 系統對應電腦註冊_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form joins the main window as an MDI child before it first shows, then maximizes
        ' inside it.
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub 系統對應電腦註冊_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closed fires once the form is gone and calls the same MyModule1 routine as the sibling
        ' screens.
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
