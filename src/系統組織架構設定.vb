<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 系統組織架構設定
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '系統組織架構設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "系統組織架構設定"
        Me.Text = "系統組織架構設定"
        Me.ResumeLayout(False)
    End Sub

    Private Sub 系統組織架構設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form opens as a maximized child inside the main MDI window, so it fills that
        ' window's client area.
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub 系統組織架構設定_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closing the form reopens the desktop through MyModule1.
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
