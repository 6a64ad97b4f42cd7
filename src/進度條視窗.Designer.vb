<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 進度條視窗
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.進度_pb = New System.Windows.Forms.ProgressBar()
        Me.進度_lb = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.進度_pb.Location = New System.Drawing.Point(12, 12)
        Me.進度_pb.Name = "進度_pb"
        Me.進度_pb.Size = New System.Drawing.Size(360, 23)
        Me.進度_pb.TabIndex = 0
        Me.進度_lb.Location = New System.Drawing.Point(12, 42)
        Me.進度_lb.Name = "進度_lb"
        Me.進度_lb.Size = New System.Drawing.Size(360, 20)
        Me.進度_lb.TabIndex = 1
        Me.進度_lb.Text = "0 / 0"
        Me.進度_lb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.進度_lb)
        Me.Controls.Add(Me.進度_pb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "進度條視窗"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "進度條視窗"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents 進度_pb As ProgressBar
    Friend WithEvents 進度_lb As Label
End Class
