<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 工程日報表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the non-control components the designer creates so they are disposed with the form.
    ''' The designer manages this class, so hand edits here may be rewritten when the form is edited
    ''' in the designer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this class attach handlers with Handles clauses, so renaming
    ''' one of these fields breaks those clauses at compile time. Friend makes each control
    ''' reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents 工程執行主管_cb As ComboBox
    Friend WithEvents 工程執行主管_lb As Label
    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 今天_bt As Button
    Friend WithEvents 下一天_bt As Button
    Friend WithEvents 報表日期_lb As Label
    Friend WithEvents 上一天_bt As Button
    Friend WithEvents 報工日期_dtp As DateTimePicker
    Friend WithEvents 天氣1_cb As ComboBox
    Friend WithEvents 天氣_cb As ComboBox
    Friend WithEvents 下午_cb As ComboBox
    Friend WithEvents 上午_cb As ComboBox
    Friend WithEvents 天氣1_lb As Label
    Friend WithEvents 天氣_lb As Label
    Friend WithEvents 下午_lb As Label
    Friend WithEvents 上午_lb As Label
    Friend WithEvents 編碼1_tb As TextBox
    Friend WithEvents 編碼_tb As TextBox
    Friend WithEvents 已建檔_ch As CheckBox
    Friend WithEvents 新建_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents 圖片1_pb As PictureBox
    Friend WithEvents 說明1_lb As Label
    Friend WithEvents 項目1_lb As Label
    Friend WithEvents 編號1_lb As Label
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 上一頁_bt As Button
    Friend WithEvents 下一頁_bt As Button
    Friend WithEvents 垂直翻轉1_bt As Button
    Friend WithEvents 水平翻轉1_bt As Button
    Friend WithEvents 逆時鐘90度旋轉1_bt As Button
    Friend WithEvents 順時鐘90度旋轉1_bt As Button
    Friend WithEvents 圖片清單1_dgv As DataGridView
    Friend WithEvents 垂直翻轉2_bt As Button
    Friend WithEvents 水平翻轉2_bt As Button
    Friend WithEvents 逆時鐘90度旋轉2_bt As Button
    Friend WithEvents 順時鐘90度旋轉2_bt As Button
    Friend WithEvents 圖片清單2_dgv As DataGridView
    Friend WithEvents 圖片2_pb As PictureBox
    Friend WithEvents 說明2_lb As Label
    Friend WithEvents 項目2_lb As Label
    Friend WithEvents 編號2_lb As Label
    Friend WithEvents 垂直翻轉3_bt As Button
    Friend WithEvents 水平翻轉3_bt As Button
    Friend WithEvents 逆時鐘90度旋轉3_bt As Button
    Friend WithEvents 順時鐘90度旋轉3_bt As Button
    Friend WithEvents 圖片清單3_dgv As DataGridView
    Friend WithEvents 圖片3_pb As PictureBox
    Friend WithEvents 說明3_lb As Label
    Friend WithEvents 項目3_lb As Label
    Friend WithEvents 編號3_lb As Label
    Friend WithEvents 垂直翻轉4_bt As Button
    Friend WithEvents 水平翻轉4_bt As Button
    Friend WithEvents 逆時鐘90度旋轉4_bt As Button
    Friend WithEvents 順時鐘90度旋轉4_bt As Button
    Friend WithEvents 圖片清單4_dgv As DataGridView
    Friend WithEvents 圖片4_pb As PictureBox
    Friend WithEvents 說明4_lb As Label
    Friend WithEvents 項目4_lb As Label
    Friend WithEvents 編號4_lb As Label
    Friend WithEvents 視窗2_pl As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents 日報表編輯_lb As Label
    Friend WithEvents CanceL2_bt As Button
    Friend WithEvents 圖片清單_dgv As DataGridView
    Friend WithEvents 圖片_pb As PictureBox
    Friend WithEvents 電腦_lb As Label
    Friend WithEvents 本機_wb As WebBrowser
    Friend WithEvents 讀取資料夾路徑_bt As Button
    Friend WithEvents 項目_lb As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents 工作內容_tb As TextBox
    Friend WithEvents 編號_lb As Label
    Friend WithEvents 圖檔入系統_bt As Button
    Friend WithEvents 檔案名稱_tb As TextBox
    Friend WithEvents 伺服器FTP文件夾_lb As Label
    Friend WithEvents 伺服器_wb As WebBrowser
    Friend WithEvents 進度流水號_tb As TextBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents 副檔名_tb As TextBox
    Friend WithEvents 檔案路徑_tb As TextBox
    Friend WithEvents 頁數_lb As Label
    Friend WithEvents 目前頁數_nud As NumericUpDown
    Friend WithEvents 圖片庫_tb As TextBox
    Friend WithEvents 甲方_lb As Label
    Friend WithEvents 合約編號1_cb As ComboBox
    Friend WithEvents 新增項目_bt As Button
    Friend WithEvents 選擇項_tb As TextBox
    Friend WithEvents 選擇項3_tb As TextBox
    Friend WithEvents 目前頁數_lb As Label
    ''' <summary>
    ''' These four are Labels despite the _tb suffix, so the user cannot edit them and code reads or
    ''' sets their value only through Text.
    ''' </summary>
    Friend WithEvents 流水1_tb As Label
    Friend WithEvents 流水2_tb As Label
    Friend WithEvents 流水3_tb As Label
    Friend WithEvents 流水4_tb As Label
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents 完工_bt As Button
    Friend WithEvents Cancel_ch As CheckBox
    Friend WithEvents 翻譯_bt As Button
    Friend WithEvents 等待翻譯_tim As Timer
    Friend WithEvents 刪除圖片_bt As Button
    Friend WithEvents 編碼2_tb As TextBox
    Friend WithEvents 刪除專案_bt As Button
    Friend WithEvents 選擇項1_tb As TextBox
    Friend WithEvents 翻譯1_bt As Button
    Friend WithEvents 項目_tb As TextBox
    Friend WithEvents 等待翻譯1_tim As Timer
    Friend WithEvents 控制表流水_tb As TextBox
    Friend WithEvents 圖庫清單_dgv As DataGridView
    Friend WithEvents IN_ch As CheckBox
    Friend WithEvents TW_ch As CheckBox
    Friend WithEvents Panel2 As Panel

    ''' <summary>
    ''' A ReadOnly field can be assigned only in a constructor or its initializer. No initializer is
    ''' given here, so it stays Nothing unless a constructor sets it.
    ''' </summary>
    Private ReadOnly ds8 As DataSet
    ''' <summary>
    ''' Dim at class level declares Private fields that live as long as this form instance and are
    ''' shared by all its methods.
    ''' </summary>
    Dim 圖片資料庫指定 As String
    Dim EDR As Integer
    Dim 頁數 As Integer
    Dim DGVX As Integer
    Dim NUM1 As Integer
    Dim ESTR As String
    ''' <summary>
    ''' ReadOnly fixes only the array reference. Its elements can still be changed after
    ''' construction.
    ''' </summary>
    Private ReadOnly 對話框() As String
    Dim OldX As Long
    Dim OldY As Long
    Dim drag As Boolean

End Class
