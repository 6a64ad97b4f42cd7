Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 工程項目BOM表
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on an explicit Dispose call, not from the finalizer,
            ' where managed objects may already be gone. It stays Nothing if no designer component
            ' needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs last, after the components this form owns are released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 選擇存檔_bt As Button
    Friend WithEvents 開始選擇_ch As CheckBox
    Friend WithEvents Label40 As Label
    Friend WithEvents 合約編號1_cb As ComboBox
    Friend WithEvents 項目流水_tb As TextBox
    Friend WithEvents 翻譯_bt As Button
    Friend WithEvents 等待翻譯_tim As Timer
    Friend WithEvents 等待翻譯1_tim As Timer
    Friend WithEvents 選擇項1_tb As TextBox
    Friend WithEvents 明細流水_tb As TextBox
    Friend WithEvents IN_ch As CheckBox
    Friend WithEvents TW_ch As CheckBox
    Friend WithEvents 詳細資料2_ch As CheckBox

    ''' <summary>
    ''' Class-level Dim fields are Private and keep their values for the life of the form instance.
    ''' This DataSet is created once per form.
    ''' </summary>
    Dim ds4 As New DataSet
    Dim KKK2 As String
    Dim 物料規格 As String
    Dim ESTR As String
    Dim 目前選擇 As String
    Dim 條件選擇 As String
    Dim 啟動運算 As Boolean
    Dim 已超出 As Boolean
    Dim 放大 As Boolean
    Dim 不再動作1 As Boolean
    Dim EDR As Integer
    '分頁
    Dim 頁數 As Integer
    Dim DGVX As Integer
    Dim NUM1 As Integer

    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, or they are still
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
