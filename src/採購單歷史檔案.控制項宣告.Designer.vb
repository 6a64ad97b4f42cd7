Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports HX_VALMELOR_ERP_SYS.Public_Class
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, never from the
            ' finalizer path, and components stays Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 驗證碼1_tb As TextBox
    Friend WithEvents 尋價日期_tb As TextBox
    Friend WithEvents 詢價員_tb As TextBox
    Friend WithEvents 核對日期_tb As TextBox
    Friend WithEvents 核對員_tb As TextBox
    Friend WithEvents 稅金比_tb As TextBox
    Friend WithEvents 稅金金額_tb As TextBox
    Friend WithEvents 稅金計算_ch As CheckBox
    Friend WithEvents 折扣金額_tb As TextBox
    Friend WithEvents 折扣比_tb As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents 傳真_tb As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents 圖片編碼_tb As TextBox
    Friend WithEvents 驗證碼_tb As TextBox
    Friend WithEvents 圖片編碼_lb As Label
    Friend WithEvents 驗證碼_lb As Label
    Friend WithEvents 簽名檔2_pb As PictureBox
    Friend WithEvents 已作廢_lb As Label
    Friend WithEvents 已作廢_dgv As DataGridView
    Friend WithEvents 總金額_tb As TextBox
    Friend WithEvents 總金額_lb As Label
    Friend WithEvents 供應商編碼_tb As TextBox
    Friend WithEvents 廠商_cb As ComboBox
    Friend WithEvents 明細_dgv As DataGridView
    Friend WithEvents 選擇公司_lb As Label
    Friend WithEvents 選擇公司_cb As ComboBox
    Friend WithEvents 需求日期_dtp As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents 使用地點_tb As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents 採購單號_tb As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents 電話_tb As TextBox
    Friend WithEvents 地址_tb As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents 郵件_tb As TextBox
    Friend WithEvents 已核准_lb As Label
    Friend WithEvents 已核准_dgv As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents QRCode_pb As PictureBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 重新整理_tsm As ToolStripMenuItem
    Friend WithEvents 物料圖檔_pb As PictureBox
    Friend WithEvents 確認列印_bt As Button
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents QRCode2_pb As PictureBox
    Friend WithEvents 一級簽核_lb As Label
    Friend WithEvents 二級簽核_lb As Label
    Friend WithEvents 簽名檔1_pb As PictureBox
    Friend WithEvents 審核日期1_tb As TextBox
    Friend WithEvents 審核日期2_tb As TextBox
    Friend WithEvents 明細1_dgv As DataGridView
    Friend WithEvents 系統語言_cb As ComboBox
    Friend WithEvents 採購人員_tb As TextBox
    Friend WithEvents 採購日期_tb As TextBox
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents 小間距1_ch As CheckBox
    Friend WithEvents 中間距1_ch As CheckBox
    Friend WithEvents 大間距1_ch As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents 詳細資料2_ch As CheckBox

    ''' <summary>
    ''' ReadOnly fixes the DataSet reference only; its tables and rows can still be added, changed
    ''' or cleared.
    ''' </summary>
    Private ReadOnly ds8 As New DataSet

    ''' <summary>
    ''' These Excel COM references are Nothing until assigned.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    Dim N1 As Integer
    Dim 新項次 As String
    Dim NUM1 As Integer
    ''' <summary>
    ''' The array has one element, index 0; ReadOnly fixes the array reference, but that element can
    ''' still be reassigned.
    ''' </summary>
    Private ReadOnly 對話框(0) As String
    Dim 物料規格 As String
    'QRCODE
    Private ReadOnly QRCODE As New DotNetBarcode
    Dim 已超出 As Boolean

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent runs, so it must come
    ''' first here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
