<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LINE_使用者管理表
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'LINE_使用者管理表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "LINE_使用者管理表"
        Me.Text = "LINE_使用者管理表"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The screen is hosted inside the main window as its MDI child and shown maximized.
    ''' </summary>
    Private Sub LINE_使用者管理表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub LINE_使用者管理表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closing brings back the main window's desktop.
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
