Partial Class 物料轉倉申請
    Inherits System.Windows.Forms.Form

    Friend WithEvents 語轉扭_bt As System.Windows.Forms.Button
    Friend WithEvents 大間距_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 中間距_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 小間距_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 大間距1_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 中間距1_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 小間距1_ch As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As Panel
End Class
