Partial Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    Friend WithEvents 系統執行檔版本管理_lb As System.Windows.Forms.Label
    Friend WithEvents 系統執行檔版本管理_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 系統對應電腦註冊_p As System.Windows.Forms.Panel
    Friend WithEvents 系統對應電腦註冊_lb As System.Windows.Forms.Label
    Friend WithEvents 系統對應電腦註冊_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 系統編碼規則_p As System.Windows.Forms.Panel
    Friend WithEvents 系統編碼規則_lb As System.Windows.Forms.Label
    Friend WithEvents 系統編碼規則_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 系統通用變數管理_p As System.Windows.Forms.Panel
    Friend WithEvents 系統通用變數管理_lb As System.Windows.Forms.Label
    Friend WithEvents 系統通用變數管理_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 部門權限設定_p As System.Windows.Forms.Panel
    Friend WithEvents 部門權限設定_lb As System.Windows.Forms.Label
    Friend WithEvents 部門權限設定_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 系統組織架構設定_p As System.Windows.Forms.Panel
    Friend WithEvents 系統組織架構設定_lb As System.Windows.Forms.Label
    Friend WithEvents 系統組織架構設定_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 系統權限預設表_p As System.Windows.Forms.Panel
    Friend WithEvents 系統權限預設表_lb As System.Windows.Forms.Label
    Friend WithEvents 系統權限預設表_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 系統使用者管理_p As System.Windows.Forms.Panel
    Friend WithEvents 系統使用者管理_lb As System.Windows.Forms.Label
    Friend WithEvents 系統使用者管理_pb As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 單次授權功能_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 單次授權功能_p As System.Windows.Forms.Panel
    Friend WithEvents 單次授權功能_lb As System.Windows.Forms.Label
    Friend WithEvents 單次授權功能_pb As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 安培容量計算表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 安培容量計算表_p As System.Windows.Forms.Panel
    Friend WithEvents 安培容量計算表_lb As System.Windows.Forms.Label
    Friend WithEvents 安培容量計算表_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 物料轉倉出庫_p As System.Windows.Forms.Panel
    Friend WithEvents 物料轉倉出庫_lb As System.Windows.Forms.Label
    Friend WithEvents 物料轉倉出庫_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 物料轉倉審核_p As System.Windows.Forms.Panel
    Friend WithEvents 物料轉倉審核_lb As System.Windows.Forms.Label
    Friend WithEvents 物料轉倉審核_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 物料轉倉申請_p As System.Windows.Forms.Panel
    Friend WithEvents 物料轉倉申請_lb As System.Windows.Forms.Label
    Friend WithEvents 物料轉倉申請_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 倉儲控制表_p As System.Windows.Forms.Panel
    Friend WithEvents 倉儲控制表_lb As System.Windows.Forms.Label
    Friend WithEvents 倉儲控制表_pb As System.Windows.Forms.PictureBox
    Friend WithEvents 倉儲入庫驗收_p As System.Windows.Forms.Panel
    Friend WithEvents 倉儲入庫驗收_lb As System.Windows.Forms.Label
    Friend WithEvents 倉儲入庫驗收_pb As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 倉儲分區控制表_p As System.Windows.Forms.Panel

End Class
