<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 零用金支付審核
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '零用金支付審核
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "零用金支付審核"
        Me.Text = "零用金支付審核"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Makes the form an MDI child of HX_VALMELOR_ERP_SYS's default instance and maximizes it
    ''' within that parent.
    ''' </summary>
    Private Sub 零用金支付審核_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Fires only after closing completes.
    ''' </summary>
    Private Sub 零用金支付審核_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
