Imports System.Data.SqlClient
Imports System.Management
Imports System.Net.Mail

Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel

Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    'Windows 窗體設計工具所需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label390 As Label
    Friend WithEvents Label389 As Label
    Friend WithEvents Label411 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents 預估工資總報價_tb As TextBox
    Friend WithEvents 報價總表_dgv As DataGridView
    Friend WithEvents 預估材料總成本_tb As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents 預估工資總成本_tb As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents 工程合約報價明細_tc As TabPage
    Friend WithEvents 報價係數_dgv As DataGridView
    Friend WithEvents 報價單立約日期_dtp As DateTimePicker
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents 報價單合約編號_tb As TextBox
    Friend WithEvents 報價工程名稱_英_tb As TextBox
    Friend WithEvents 報價工程名稱_中_tb As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents 報價單客戶名稱_cb As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents 報價明細表_dgv As DataGridView
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents 工資_ch As CheckBox
    Friend WithEvents 料號_tb As TextBox
    Friend WithEvents 單位2_tb As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents 申請數_lb As Label
    Friend WithEvents ITEM3_cb As ComboBox
    Friend WithEvents 申請數_nud As NumericUpDown
    Friend WithEvents 利潤表_ch As CheckBox
    Friend WithEvents 材料_ch As CheckBox
    Friend WithEvents 物料圖1_pb As PictureBox
    Friend WithEvents 工程合約試算表_tc As TabPage
    Friend WithEvents Label4 As Label
    Friend WithEvents 刪除1_bt As Button
    Friend WithEvents 係數_nud As NumericUpDown
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 使用計算機_ch As CheckBox
    Friend WithEvents 直接輸入_ch As CheckBox
    Friend WithEvents 材料加入1_bt As Button
    Friend WithEvents 修改樓層_迴圈_bt As Button
    Friend WithEvents 新增物件_bt As Button
    Friend WithEvents 料號_lb As Label
    Friend WithEvents 樓層_迴路_cb As ComboBox
    Friend WithEvents 料號1_tb As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents 修改試算表名稱_bt As Button
    Friend WithEvents 新增試算表_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents 試算表_cb As ComboBox
    Friend WithEvents 試算表_dgv As DataGridView
    Friend WithEvents 物料圖_pb As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents 項目流水_tb As TextBox
    Friend WithEvents 選擇項3_tb As TextBox
    Friend WithEvents 連動編號_tb As TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents 合約改版_bt As Button
    Friend WithEvents 選擇項2_tb As TextBox
    ''' <summary>
    ''' DGV位置1 and DGV位置2 are NumericUpDown controls. Their Value is a Decimal, and setting it
    ''' outside Minimum to Maximum throws ArgumentOutOfRangeException. Reading it into an Integer
    ''' needs an explicit conversion.
    ''' </summary>
    Friend WithEvents DGV位置2 As NumericUpDown
    Friend WithEvents DGV位置1 As NumericUpDown
    Friend WithEvents 明細表流水_tb As TextBox
    Friend WithEvents 總表流水_tb As TextBox
    Friend WithEvents Y_2_tb As TextBox
    Friend WithEvents Y_3_tb As TextBox
    Friend WithEvents 係數合約號_tb As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents 係數流水號_tb As TextBox
    Friend WithEvents 群組編碼_cb As ComboBox
    Friend WithEvents X_2_tb As TextBox
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents X_3_tb As TextBox
    Friend WithEvents 存檔比較_dgv As DataGridView
    Friend WithEvents 範例文本_dgv As DataGridView
    Friend WithEvents 群組碼_tb As TextBox
    Friend WithEvents 表號_tb As TextBox
    Friend WithEvents 表頭_tb As TextBox
    Friend WithEvents 試算控制表_dgv As DataGridView
    ''' <summary>
    ''' Setting Value outside Minimum to Maximum throws ArgumentOutOfRangeException, so clamp any
    ''' computed progress first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBar
    ''' <summary>
    ''' 存檔_tb is a Button and is separate from 存檔_bt. Each needs its own handler.
    ''' </summary>
    Friend WithEvents 存檔_tb As Button
    Friend WithEvents 合約停止_ch As CheckBox
    Friend WithEvents 放行_bt As Button
    Friend WithEvents 詳細資料2_ch As CheckBox
    Friend WithEvents 詳細資料3_ch As CheckBox

    ''' <summary>
    ''' ReadOnly means these DataSet references can be assigned only in their declaration or in a
    ''' constructor of this class. Elsewhere their tables can be filled or cleared, but the
    ''' reference itself cannot be replaced. If no constructor assigns one, it stays Nothing, and
    ''' any use of it throws NullReferenceException.
    ''' </summary>
    Private ReadOnly ds4 As DataSet
    Private ReadOnly ds5 As DataSet
    Private ReadOnly ds6 As DataSet
    Private ReadOnly ds7 As DataSet
    Private ReadOnly ds8 As DataSet
    Private ReadOnly ds9 As DataSet
    Private ReadOnly ds10 As DataSet
    Private ReadOnly ds11 As DataSet
    Private ReadOnly ds12 As DataSet
    Private ReadOnly ds13 As DataSet
    Private ReadOnly ds14 As DataSet
    Private ReadOnly ds15 As DataSet
    Private ReadOnly ds16 As DataSet
    ''' <summary>
    ''' A class-level Dim declares a Private field that keeps its value across every handler for the
    ''' life of the form. Strings start as Nothing, so = "" tests true, but calling .Length or .Trim
    ''' on them throws.
    ''' </summary>
    Dim KKK2 As String
    Dim 物料規格 As String
    Dim ESTR As String
    Dim 目前選擇 As String
    Dim 條件選擇 As String
    ''' <summary>
    ''' Integer fields start at 0. Before any handler sets them, they cannot be told apart from a
    ''' value that was deliberately set to 0.
    ''' </summary>
    Dim EDR As Integer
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

    Dim 選取位置 As Integer
    Dim NUM1 As Integer
    Dim DGV_X As Integer
    Dim DGV_Y As Integer
    Dim XN1 As Integer
    Dim XN2 As Integer

    ''' <summary>
    ''' Booleans start False and stay at whatever value was last set until code changes them. A flag
    ''' set during one action is still set for the next one.
    ''' </summary>
    Dim 啟動運算 As Boolean
    Dim 已超出 As Boolean
    Dim 放大 As Boolean
    Dim 不再動作1 As Boolean
    Dim 簽回檔 As Boolean

    'Excel.Application 物件變數
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    'Workbook 物件變數
    Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
    'Worksheet 物件變數
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet

End Class
