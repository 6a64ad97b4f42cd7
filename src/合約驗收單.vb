<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 合約驗收單
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '合約驗收單
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "合約驗收單"
        Me.Text = "合約驗收單"
        Me.ResumeLayout(False)
    End Sub

    Private Sub 合約驗收單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' It opens maximized inside the HX_VALMELOR_ERP_SYS default instance, and unlike its
        ' sibling screens sets no H flag.
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub 合約驗收單_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
