<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 會議記錄
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button's Click handler is also called straight from Load, so the caption is translated
    ''' on opening as well as on each click.
    ''' </summary>
    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button
    Friend WithEvents 檔案名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 副檔名_tb As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.副檔名_tb = New System.Windows.Forms.TextBox()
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
        '檔案名稱_tb
        '
        Me.檔案名稱_tb.Location = New System.Drawing.Point(122, 12)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(100, 22)
        Me.檔案名稱_tb.TabIndex = 1
        '
        '副檔名_tb
        '
        Me.副檔名_tb.Location = New System.Drawing.Point(232, 12)
        Me.副檔名_tb.Name = "副檔名_tb"
        Me.副檔名_tb.Size = New System.Drawing.Size(100, 22)
        Me.副檔名_tb.TabIndex = 2
        '
        '會議記錄
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.副檔名_tb)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Name = "會議記錄"
        Me.Text = "會議記錄"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub 會議記錄_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        ' H(902) is True only while this form is open; Closed sets it back to False.
        H(902) = True
        語轉扭_bt_Click(sender, e)
    End Sub

    Private Sub 會議記錄_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(902) = False
        MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reads this screen's texts for the current 系統語言; the key that carries the form's own name gives its caption.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H902"
        ' 介面 must be set before this call, and da.Fill runs right after it.
        SQL_系統語言導入()
        Dim ds As New DataSet
        da.Fill(ds)
        conn.Close()
        For Each 列 As DataRow In ds.Tables(0).Rows
            ' When no row matches, the caption keeps its designer text; when several match, the
            ' last one wins.
            If 列("控件").ToString = Me.Name Then Me.Text = 列("內容").ToString
        Next
    End Sub

End Class
