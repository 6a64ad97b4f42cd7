Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 樣品採購單歷史檔案
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no components. Managed objects are
            ' released only when disposing is True, not when called from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form is always disposed, even when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Assigning another control to a
    ''' field moves those handlers to the new control.
    ''' </summary>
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
    Friend WithEvents 圖片編碼_tb As TextBox
    Friend WithEvents 驗證碼_tb As TextBox
    Friend WithEvents 圖片編碼_lb As Label
    Friend WithEvents 驗證碼_lb As Label
    Friend WithEvents 簽名檔2_pb As PictureBox
    Friend WithEvents 確認列印_bt As Button
    Friend WithEvents 傳真_tb As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents 稅金比_tb As TextBox
    Friend WithEvents 稅金金額_tb As TextBox
    Friend WithEvents 稅金計算_ch As CheckBox
    Friend WithEvents 折扣金額_tb As TextBox
    Friend WithEvents 折扣比_tb As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents 核對員_tb As TextBox
    Friend WithEvents 核對日期_tb As TextBox
    Friend WithEvents 詢價員_tb As TextBox
    Friend WithEvents 尋價日期_tb As TextBox
    Friend WithEvents QRCode_pb As PictureBox
    Friend WithEvents 驗證碼1_tb As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 重新整理_tsm As ToolStripMenuItem
    Friend WithEvents 確認列印_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents 簽名檔1_pb As PictureBox
    Friend WithEvents 一級簽核_lb As Label
    Friend WithEvents 二級簽核_lb As Label
    Friend WithEvents QRCode2_pb As PictureBox
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents 小間距1_ch As CheckBox
    Friend WithEvents 中間距1_ch As CheckBox
    Friend WithEvents 大間距1_ch As CheckBox

    ''' <summary>
    ''' ReadOnly fixes only the DataSet reference. Its tables and rows can still change.
    ''' </summary>
    Private ReadOnly ds8 As New DataSet
    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
    Private N1 As Integer
    ''' <summary>
    ''' Bound 0 gives an array of length one. ReadOnly fixes only the array reference, so its
    ''' element can still be replaced.
    ''' </summary>
    Private ReadOnly 對話框(0) As String
    Private ReadOnly QRCODE As New DotNetBarcode
    Private NUM1 As Integer
    Private 新項次 As String
    Private 已超出 As Boolean

    ''' <summary>
    ''' InitializeComponent creates and assigns the controls, so it must run before any control
    ''' field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
