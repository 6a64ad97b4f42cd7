Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 系統使用者管理
    Inherits System.Windows.Forms.Form

    'Windows Form 設計工具需要這個
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handles clauses can bind only to WithEvents fields. Dropping WithEvents or renaming a
    ''' control here breaks every handler that names it. Friend lets other code in the same assembly
    ''' reach these controls directly.
    ''' </summary>
    Friend WithEvents Label16 As Label
    Friend WithEvents 組別_cb As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents 課別_cb As ComboBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents 隱藏密碼_bt As Button
    Friend WithEvents 顯示密碼_bt As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents 職稱_cb As ComboBox
    Friend WithEvents 部門_cb As ComboBox
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 密碼_tb As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents 確認新增_bt As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents 帳號_tb As TextBox
    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 系統權限 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents CheckBox30 As CheckBox
    Friend WithEvents CheckBox29 As CheckBox
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents 導出_bt As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents 級別_cb As ComboBox
    Friend WithEvents CheckBox73 As CheckBox
    Friend WithEvents CheckBox72 As CheckBox
    Friend WithEvents 預設權限_dgv As DataGridView
    Friend WithEvents 指定預設權限_bt As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents 處別_cb As ComboBox
    Friend WithEvents 大間距1_ch As CheckBox
    Friend WithEvents 中間距1_ch As CheckBox
    Friend WithEvents 小間距1_ch As CheckBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents CheckBox75 As CheckBox
    Friend WithEvents CheckBox74 As CheckBox
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents CheckBox79 As CheckBox
    Friend WithEvents CheckBox78 As CheckBox
    Friend WithEvents CheckBox97 As CheckBox
    Friend WithEvents CheckBox96 As CheckBox
    Friend WithEvents CheckBox95 As CheckBox
    Friend WithEvents CheckBox94 As CheckBox
    Friend WithEvents CheckBox93 As CheckBox
    Friend WithEvents CheckBox92 As CheckBox
    Friend WithEvents CheckBox91 As CheckBox
    Friend WithEvents CheckBox90 As CheckBox
    Friend WithEvents CheckBox83 As CheckBox
    Friend WithEvents CheckBox82 As CheckBox
    Friend WithEvents CheckBox81 As CheckBox
    Friend WithEvents CheckBox80 As CheckBox
    Friend WithEvents CheckBox77 As CheckBox
    Friend WithEvents CheckBox76 As CheckBox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox66 As CheckBox
    Friend WithEvents CheckBox65 As CheckBox
    Friend WithEvents CheckBox64 As CheckBox
    Friend WithEvents CheckBox86 As CheckBox
    Friend WithEvents CheckBox85 As CheckBox
    Friend WithEvents CheckBox71 As CheckBox
    Friend WithEvents CheckBox70 As CheckBox
    Friend WithEvents CheckBox69 As CheckBox
    Friend WithEvents CheckBox68 As CheckBox
    Friend WithEvents CheckBox67 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox59 As CheckBox
    Friend WithEvents CheckBox58 As CheckBox
    Friend WithEvents CheckBox57 As CheckBox
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents CheckBox55 As CheckBox
    Friend WithEvents CheckBox50 As CheckBox
    Friend WithEvents CheckBox49 As CheckBox
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents CheckBox89 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox88 As CheckBox
    Friend WithEvents CheckBox87 As CheckBox
    Friend WithEvents CheckBox84 As CheckBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox106 As CheckBox
    Friend WithEvents CheckBox105 As CheckBox
    Friend WithEvents CheckBox104 As CheckBox
    Friend WithEvents CheckBox110 As CheckBox
    Friend WithEvents CheckBox109 As CheckBox
    Friend WithEvents CheckBox108 As CheckBox
    Friend WithEvents 修改1_bt As Button
    Friend WithEvents CheckBox122 As CheckBox
    Friend WithEvents CheckBox121 As CheckBox
    Friend WithEvents CheckBox120 As CheckBox
    Friend WithEvents CheckBox119 As CheckBox
    Friend WithEvents CheckBox118 As CheckBox
    Friend WithEvents CheckBox117 As CheckBox
    Friend WithEvents CheckBox116 As CheckBox
    Friend WithEvents CheckBox115 As CheckBox
    Friend WithEvents CheckBox114 As CheckBox
    Friend WithEvents CheckBox103 As CheckBox
    Friend WithEvents CheckBox102 As CheckBox
    Friend WithEvents CheckBox101 As CheckBox
    Friend WithEvents CheckBox100 As CheckBox
    Friend WithEvents CheckBox99 As CheckBox
    Friend WithEvents CheckBox98 As CheckBox
    Friend WithEvents CheckBox128 As CheckBox
    Friend WithEvents CheckBox127 As CheckBox
    Friend WithEvents CheckBox126 As CheckBox
    Friend WithEvents CheckBox125 As CheckBox
    Friend WithEvents CheckBox124 As CheckBox
    Friend WithEvents CheckBox123 As CheckBox
    Friend WithEvents NAS密碼_tb As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents NAS帳號_tb As TextBox
    Friend WithEvents CheckBox51 As CheckBox
    Friend WithEvents CheckBox52 As CheckBox
    Friend WithEvents CheckBox54 As CheckBox
    Friend WithEvents CheckBox53 As CheckBox
    Friend WithEvents CheckBox107 As CheckBox
    Friend WithEvents CheckBox113 As CheckBox
    Friend WithEvents CheckBox112 As CheckBox
    Friend WithEvents CheckBox111 As CheckBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents CheckBox63 As CheckBox

    ''' <summary>
    ''' ReadOnly, so it can be assigned only in its declaration or in a constructor of this class.
    ''' Other members can clear or refill its tables but can never replace the DataSet itself.
    ''' </summary>
    ReadOnly ds As DataSet
    ''' <summary>
    ''' Same ReadOnly rule as ds: an event handler cannot swap in a new DataSet, only change the
    ''' contents of this one.
    ''' </summary>
    ReadOnly ds1 As DataSet
    ''' <summary>
    ''' Integer fields start at 0, so reading them before they are assigned gives 0 rather than an
    ''' error.
    ''' </summary>
    Dim 資料長度 As Integer
    Dim 資料寬度 As Integer
    ''' <summary>
    ''' Dim at class level makes these Private fields. Strings start as Nothing, not "". VB's =
    ''' operator treats Nothing as equal to "", but calling .Length or any other member on Nothing
    ''' throws.
    ''' </summary>
    Dim 權限代號 As String
    Dim 權限名稱 As String
    Dim BBNN1 As Integer
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Dim 權限選取 As Boolean
    ''' <summary>
    ''' These Excel COM references live as long as the form does. While they are held and Quit is
    ''' not called, the Excel process can keep running after an export ends.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim file_name As String
    Dim HH As String

End Class
