Partial Class 倉儲領料申請
    Inherits System.Windows.Forms.Form

    Friend WithEvents 中間距1_ch As CheckBox
    Friend WithEvents 小間距1_ch As CheckBox
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
