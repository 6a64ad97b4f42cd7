<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 樣品供應商資料管理
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '樣品供應商資料管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "樣品供應商資料管理"
        Me.Text = "樣品供應商資料管理"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Load docks the form as a maximized child of HX_VALMELOR_ERP_SYS, which must be an MDI
    ''' container first.
    ''' </summary>
    Private Sub 樣品供應商資料管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Runs whenever this form closes.
    ''' </summary>
    Private Sub 樣品供應商資料管理_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MyModule1.虛擬桌面開啟()
    End Sub

End Class
