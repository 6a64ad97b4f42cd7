<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 工程維修單
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '工程維修單
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "工程維修單"
        Me.Text = "工程維修單"
        Me.ResumeLayout(False)
    End Sub

    Private Sub 工程維修單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Making the form an MDI child of the main window means the maximize below fills that
        ' window's client area, not the whole screen.
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub 工程維修單_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
