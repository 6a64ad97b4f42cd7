Imports HX_VALMELOR_ERP_SYS.Module1
Imports System.Math
Imports System.Data.SqlClient
Imports ADODB
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents fields are wired through a generated property setter, so any handler whose
    ''' Handles clause names a field follows that field. Assigning a different control to it moves
    ''' those handlers to the new control and detaches them from the old one. Setting it to Nothing
    ''' detaches them. Friend also lets other forms in this assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents Y_2_tb As TextBox
    Friend WithEvents X_2_tb As TextBox
    Friend WithEvents 空間2 As Panel
    Friend WithEvents 合約停止_ch As CheckBox
    Friend WithEvents 列印成EXCEL_bt As Button
    Friend WithEvents 工材分離_ch As CheckBox
    Friend WithEvents Label41 As Label
    Friend WithEvents 合約編號清單_bt As Button
    ''' <summary>
    ''' 工程期1_ch is a ComboBox, as are 計算1_ch, 工程期_ch and 計算2_ch. Read them through SelectedItem,
    ''' SelectedIndex or Text, not Checked.
    ''' </summary>
    Friend WithEvents 工程期1_ch As ComboBox
    Friend WithEvents 縮放_bt As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents 合約編號_tb As TextBox
    ''' <summary>
    ''' These declarations are kept in step with InitializeComponent by the Windows Forms designer.
    ''' Renaming or removing a control through the designer rewrites both places, and hand edits
    ''' here can be regenerated away.
    ''' </summary>
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents 建立合約資料_tc As TabPage
    Friend WithEvents 新增資料1_bt As Button
    Friend WithEvents 排序1_bt As Button
    Friend WithEvents 總表選擇刪除_bt As Button
    Friend WithEvents 總表編輯_bt As Button
    Friend WithEvents 報價總表存檔_bt As Button
    Friend WithEvents 錨點2 As TextBox
    Friend WithEvents 縮放1_bt As Button
    Friend WithEvents 空間3 As Panel
    Friend WithEvents 視窗2_pl As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents 報價明細表1_dgv As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents 等於_bt As Button
    Friend WithEvents NUD_03 As NumericUpDown
    Friend WithEvents 清除_bt As Button
    Friend WithEvents NUD_01 As NumericUpDown
    Friend WithEvents 小數點_bt As Button
    Friend WithEvents 倒退_bt As Button
    Friend WithEvents 計算1_ch As ComboBox
    Friend WithEvents b0_bt As Button
    Friend WithEvents Y_3_tb As TextBox
    Friend WithEvents b9_bt As Button
    Friend WithEvents NUD_02 As NumericUpDown
    Friend WithEvents b8_bt As Button
    Friend WithEvents X_3_tb As TextBox
    Friend WithEvents b7_bt As Button
    Friend WithEvents b6_bt As Button
    Friend WithEvents 選擇_lb As Label
    Friend WithEvents b5_bt As Button
    Friend WithEvents b4_bt As Button
    Friend WithEvents b3_bt As Button
    Friend WithEvents b2_bt As Button
    Friend WithEvents b1_bt As Button
    Friend WithEvents 除_bt As Button
    Friend WithEvents 乘_bt As Button
    Friend WithEvents 減_bt As Button
    Friend WithEvents 加_bt As Button
    Friend WithEvents 座標_lb As Label
    Friend WithEvents 結果_tb As TextBox
    Friend WithEvents 文字資料輸入1_bt As Button
    Friend WithEvents 計算式_tb As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents 數值1_tb As TextBox
    Friend WithEvents 數值2_tb As TextBox
    Friend WithEvents 選擇項_tb As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label31 As Label
    Friend WithEvents 合計項_cb As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents 單位_tb As TextBox
    Friend WithEvents 備註_tb As TextBox
    Friend WithEvents 內容_tb As TextBox
    Friend WithEvents 數字1_ch As CheckBox
    Friend WithEvents 中文小寫1_ch As CheckBox
    Friend WithEvents 中文大寫1_ch As CheckBox
    Friend WithEvents ITEM1_cb As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents CanceL2_bt As Button
    Friend WithEvents 報價總表_dgv As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label42 As Label
    Friend WithEvents Label379 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents 工程期_ch As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents 最末頁_cb As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents 合約編號3_tb As TextBox
    Friend WithEvents 合約編號2_tb As TextBox
    ''' <summary>
    ''' 明細選項_bt is declared As TextBox despite its suffix, so code must use TextBox members such as
    ''' Text on it. Button members such as PerformClick are not available.
    ''' </summary>
    Friend WithEvents 明細選項_bt As TextBox
    Friend WithEvents 合約編號1_tb As TextBox
    Friend WithEvents 刪除資料_bt As Button
    Friend WithEvents 合約編號_cb As ComboBox
    Friend WithEvents 新增資料_bt As Button
    Friend WithEvents 自動讀取_bt As Button
    Friend WithEvents Label397 As Label
    Friend WithEvents 手動輸入_bt As Button
    ''' <summary>
    ''' The amount fields carry an _und suffix but are NumericUpDown. Value is a Decimal held
    ''' between Minimum and Maximum, and assigning a value outside that range throws
    ''' ArgumentOutOfRangeException instead of clamping.
    ''' </summary>
    Friend WithEvents 金額6_und As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents 工程款6_nud As NumericUpDown
    ''' <summary>
    ''' 最高扣款_bt, and likewise 逾期_bt, 逾期_英_bt, 最高扣款_英_bt, 減價_bt and 頁數_bt below, are TextBoxes, not
    ''' Buttons. Their values reach code as strings through Text.
    ''' </summary>
    Friend WithEvents 最高扣款_bt As TextBox
    Friend WithEvents 合約種類_tb As TextBox
    Friend WithEvents NUD2 As NumericUpDown
    Friend WithEvents NUD1 As NumericUpDown
    Friend WithEvents Label372 As Label
    Friend WithEvents Label394 As Label
    ''' <summary>
    ''' 客戶名稱_tb is a ComboBox, not a TextBox. Its Text can hold a typed value that matches no list
    ''' item, and SelectedIndex is then -1.
    ''' </summary>
    Friend WithEvents 客戶名稱_tb As ComboBox
    Friend WithEvents Label396 As Label
    Friend WithEvents Label373 As Label
    Friend WithEvents NUD3 As NumericUpDown
    Friend WithEvents Label374 As Label
    Friend WithEvents 合約種類_cb As ComboBox
    Friend WithEvents Label375 As Label
    Friend WithEvents 逾期_bt As TextBox
    Friend WithEvents 工程名稱_中_tb As TextBox
    Friend WithEvents Label395 As Label
    Friend WithEvents 客戶地址_tb As TextBox
    Friend WithEvents Label393 As Label
    Friend WithEvents 金額5_und As NumericUpDown
    Friend WithEvents Label380 As Label
    Friend WithEvents 工程地點_tb As TextBox
    Friend WithEvents Label406 As Label
    Friend WithEvents 金額4_und As NumericUpDown
    Friend WithEvents 逾期_英_bt As TextBox
    Friend WithEvents Label376 As Label
    Friend WithEvents 合約1_dgv As DataGridView
    Friend WithEvents 合約_ch As CheckBox
    Friend WithEvents Label77 As Label
    Friend WithEvents 合約編號2_cb As ComboBox
    Friend WithEvents 合約編號_1_tb As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents 關鍵字搜尋1_tb As TextBox
    Friend WithEvents 查詢1_bt As Button
    Friend WithEvents 詳細資料_ch As CheckBox
    Friend WithEvents 詳細資料1_ch As CheckBox
    Friend WithEvents 詳細資料2_ch As CheckBox
    Friend WithEvents 全部取消_bt As Button
    Friend WithEvents 全部選擇_bt As Button
    Friend WithEvents 選取資料新增到明細表_bt As Button
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents 詳細資料3_ch As CheckBox
    Friend WithEvents 發送_bt As Button
    Friend WithEvents 主管_dgv As DataGridView
    Friend WithEvents 轉移_ch As CheckBox
    Friend WithEvents TabControl3 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents 折讓比例_nud As NumericUpDown
    Friend WithEvents Label79 As Label
    Friend WithEvents 報價小計_tb As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents 報價說明_tb As TextBox
    Friend WithEvents 未折價前_tb As TextBox
    Friend WithEvents Label82 As Label
    Friend WithEvents 歸零位數_nud As NumericUpDown
    Friend WithEvents Label81 As Label
    Friend WithEvents 稅後歸零_ch As CheckBox
    Friend WithEvents 稅前歸零_ch As CheckBox
    Friend WithEvents Label80 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents 甲方_cb As ComboBox
    Friend WithEvents 折價計算_bt As Button
    Friend WithEvents 歸零數_tb As TextBox
    Friend WithEvents 印尼盾_ch As CheckBox
    Friend WithEvents 人民幣_ch As CheckBox
    Friend WithEvents 美金_ch As CheckBox
    Friend WithEvents 台幣_ch As CheckBox

    ''' <summary>
    ''' ReadOnly means these DataSet references can be assigned only in their declaration or in a
    ''' constructor of this class. Elsewhere only their contents, such as tables and rows, can
    ''' change, never which DataSet each field points to.
    ''' </summary>
    ReadOnly ds4 As DataSet
    ReadOnly ds5 As DataSet
    ReadOnly ds6 As DataSet
    ReadOnly ds12 As DataSet
    ReadOnly ds13 As DataSet
    ReadOnly ds14 As DataSet
    ReadOnly ds15 As DataSet
    ReadOnly ds16 As DataSet

    ''' <summary>
    ''' A class-level Dim is Private to this form. These Strings start as Nothing, not as empty
    ''' text, until something assigns them.
    ''' </summary>
    Dim KKK2 As String
    Dim 物料規格 As String
    Dim ESTR As String

    Dim 目前選擇 As String
    Dim 條件選擇 As String
    Dim EDR As Integer

    ''' <summary>
    ''' These Integer fields start at 0 and keep their values between event handler calls. Whatever
    ''' one handler leaves in them is what the next one reads, for as long as this form instance
    ''' lives.
    ''' </summary>
    Dim A1 As Integer
    Dim A2 As Integer
    Dim A3 As Integer

    Dim B2 As Integer
    Dim B3 As Integer

    Dim AA1 As Integer
    Dim AA2 As Integer
    Dim AA3 As Integer

    Dim BB2 As Integer
    Dim BB3 As Integer

    Dim OX1 As Integer
    Dim OY1 As Integer
    Dim OY2 As Integer

    ''' <summary>
    ''' 選取位置 is form-level state like the fields above. It keeps its last value across handler calls
    ''' until reassigned.
    ''' </summary>
    Dim 選取位置 As Integer

    Dim NUM1 As Integer

    Dim DGV_X As Integer
    Dim DGV_Y As Integer

    Dim XN1 As Integer
    Dim XN2 As Integer

    ''' <summary>
    ''' These flags start False and are shared by every handler on the form. Set in one event, they
    ''' stay set until some code clears them.
    ''' </summary>
    Dim 啟動運算 As Boolean
    Dim 已超出 As Boolean
    Dim 放大 As Boolean
    Dim 不再動作1 As Boolean
    Dim 簽回檔 As Boolean
    Dim 複製報價 As Boolean

    ''' <summary>
    ''' These Excel interop references live at form level, so the same application, workbook and
    ''' sheet stay reachable from more than one handler. While any of them still references a live
    ''' COM object, the Excel process behind it can keep running after the work with it ends.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet

    ''' <summary>
    ''' Both names take As Long, a 64-bit type in Visual Basic. Mouse coordinates from
    ''' MouseEventArgs are Integer and widen on the way in. Writing these values back to an Integer
    ''' property such as Left or Top narrows them, and a value outside the Integer range throws
    ''' OverflowException.
    ''' </summary>
    Dim OldX, OldY As Long
    ''' <summary>
    ''' drag starts False and, being a field, stays at whatever the last mouse handler set. If a
    ''' handler sets it True and the matching release never clears it, later moves still see it
    ''' True.
    ''' </summary>
    Dim drag As Boolean

End Class
