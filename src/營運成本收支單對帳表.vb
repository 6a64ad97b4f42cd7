<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 營運成本收支單對帳表
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '營運成本收支單對帳表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "營運成本收支單對帳表"
        Me.Text = "營運成本收支單對帳表"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Load sets MdiParent before maximizing, so this form opens as a maximized child window inside
    ''' the main form.
    ''' </summary>
    Private Sub 營運成本收支單對帳表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' After the form closes, whether by the user or by code, the shared module routine is called.
    ''' </summary>
    Private Sub 營運成本收支單對帳表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
