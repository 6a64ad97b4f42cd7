Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NUP_2 As NumericUpDown
    Friend WithEvents NUP_1 As NumericUpDown
    Friend WithEvents 比例3_lb As Label
    Friend WithEvents 比例2_lb As Label
    Friend WithEvents 比例1_lb As Label
    Friend WithEvents NUP_5 As NumericUpDown
    Friend WithEvents NUP_4 As NumericUpDown
    Friend WithEvents NUP_3 As NumericUpDown
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents 伺服器狀態_dgv As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents 伺服器_lb As Label
    Friend WithEvents MAX_nud As NumericUpDown
    Friend WithEvents 重新讀取_bt As Button
    Friend WithEvents 圖片資料庫管理修改_bt As Button
    Friend WithEvents 是否可用_ch As CheckBox
    Friend WithEvents 圖片資料庫名稱_lb As Label
    Friend WithEvents 圖片資料庫名稱_tb As TextBox
    Friend WithEvents 工程圖片資料庫管理_dgv As DataGridView
    Friend WithEvents 文件資料庫管理修改_bt As Button
    Friend WithEvents 是否可用1_ch As CheckBox
    Friend WithEvents 文件資料庫名稱_lb As Label
    Friend WithEvents 文件資料庫名稱_tb As TextBox
    Friend WithEvents 工程文件資料庫管理_dgv As DataGridView
    Friend WithEvents 內容_dgv As DataGridView
    Friend WithEvents 資料庫清單1_dgv As DataGridView
    Friend WithEvents LOG檔截斷3_bt As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents 圖檔刪除_bt As Button
    Friend WithEvents 控件2_tb As TextBox
    Friend WithEvents 介面控件2_lb As Label
    Friend WithEvents 翻譯_bt As Button
    Friend WithEvents 刪除_bt As Button
    ''' <summary>
    ''' The Windows Forms timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly, but it does not fire while that thread is busy.
    ''' </summary>
    Friend WithEvents 等待翻譯_tim As System.Windows.Forms.Timer

    ''' <summary>
    ''' Dim at class level makes these Private fields, and each starts at 0 until assigned.
    ''' </summary>
    Dim GGHH As Integer
    Dim FFGG As Integer
End Class
