Partial Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    Friend WithEvents 採購驗收對帳表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品採購驗收對帳表1_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 採購驗收對帳表1_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 倉儲領料申請_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 倉儲領料審核_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 倉儲領料出庫_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 物料退庫_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品供應商管理_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品來料驗收單_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 入庫驗收單_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系統對應電腦註冊_tsm As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents 系統通用變數管理_tsm As ToolStripMenuItem
    Friend WithEvents 倉儲單據狀態看板_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents 著作權_tss As ToolStripStatusLabel
    Friend WithEvents 低網速模式_ch As CheckBox
    Friend WithEvents ToolStripProgressBar1 As ToolStripProgressBar
    Friend WithEvents 執行進度_tss As ToolStripStatusLabel
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents 採購單二級核准_tsm As ToolStripMenuItem
    Friend WithEvents 樣品採購單二級核准_tsm As ToolStripMenuItem
    Friend WithEvents 應收帳款控制表_tsm As ToolStripMenuItem
    Friend WithEvents 應付賬款控制表_tsm As ToolStripMenuItem
    Friend WithEvents 支票收支申請_tsm As ToolStripMenuItem
    Friend WithEvents 支票收支審核_tsm As ToolStripMenuItem
    Friend WithEvents 支票收支核准_tsm As ToolStripMenuItem
    Friend WithEvents 支票票務控制表_tsm As ToolStripMenuItem
    Friend WithEvents 現金流量表_tsm As ToolStripMenuItem
    Friend WithEvents 綜合損益表_tsm As ToolStripMenuItem
    Friend WithEvents 權益變動表_tsm As ToolStripMenuItem
    Friend WithEvents 資產負載表_tsm As ToolStripMenuItem
    Friend WithEvents 系統權限預設表_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As ToolStripSeparator
    Friend WithEvents 盤盈盤損申請_tsm As ToolStripMenuItem
    Friend WithEvents 盤盈盤損審核_tsm As ToolStripMenuItem
    Friend WithEvents 簡易功能_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents 採購單詢價_tsm As ToolStripMenuItem
    Friend WithEvents 系統組織架構設定_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents 部門權限設定_tsm As ToolStripMenuItem


End Class
