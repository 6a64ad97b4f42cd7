''' <summary>
''' Opens maximized inside the main MDI form with the upload date set to now, and calls
''' MyModule1.虛擬桌面開啟 once closed.
''' </summary>
Public Class 合約文件圖庫管理

    Private Sub 合約文件圖庫管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        上傳日期_dtp.Value = Now
    End Sub

    Private Sub 合約文件圖庫管理_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub
End Class
