<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 客戶資料表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its click handler also runs from Load, so the caption is translated as soon as the form
    ''' opens.
    ''' </summary>
    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '語轉扭_bt
        '
        Me.語轉扭_bt.Location = New System.Drawing.Point(12, 12)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Size = New System.Drawing.Size(25, 25)
        Me.語轉扭_bt.TabIndex = 0
        Me.語轉扭_bt.Text = "L"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        '
        '客戶資料表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Name = "客戶資料表"
        Me.Text = "客戶資料表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub 客戶資料表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        ' H(402) stays True only while this form is open; Closed sets it back to False.
        H(402) = True
        語轉扭_bt_Click(sender, e)
    End Sub

    Private Sub 客戶資料表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(402) = False
        MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reads this screen's texts for the current 系統語言; the key that carries the form's own name gives its caption.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H402"
        SQL_系統語言導入()
        Dim ds As New DataSet
        da.Fill(ds)
        ' The rows already sit in the local DataSet, so the connection closes before the loop.
        conn.Close()
        For Each 列 As DataRow In ds.Tables(0).Rows
            ' With several matching rows the last one wins; with none, the designer caption stays.
            If 列("控件").ToString = Me.Name Then Me.Text = 列("內容").ToString
        Next
    End Sub

End Class
