Partial Class 採購單編輯
    Inherits System.Windows.Forms.Form

    Friend WithEvents 歷史單價_P As Panel
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents 長條圖_ch As CheckBox
    Friend WithEvents 折線圖_ch As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents 品名_tb As TextBox
    Friend WithEvents 最新單價_dgv As DataGridView
    Friend WithEvents 詳細資料2_ch As CheckBox
End Class
