Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 營運成本收支決算表
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in this class attach to these fields with Handles clauses. Renaming
    ''' a field, or assigning a different control to it, moves or drops those bindings, so change a
    ''' field and its Handles clauses together.
    ''' </summary>
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents TextBox78 As TextBox
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents TextBox80 As TextBox
    Friend WithEvents TextBox84 As TextBox
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox87 As TextBox
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents 匯差_lb As Label
    Friend WithEvents 損益_lb As Label
    Friend WithEvents TextBox64 As TextBox
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents TextBox72 As TextBox
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents TextBox74 As TextBox
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents TextBox76 As TextBox
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents 全部資料合併計算_bt As Button
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents 上月結存_lb As Label
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents 本月結存_lb As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents 支出合計_lb As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents 收入合計_lb As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents 新增資本_lb As Label
    Friend WithEvents 重新整理_bt As Button
    ''' <summary>
    ''' The twelve month labels and grids are declared from 12 down to 1. The number in each name is
    ''' the calendar month, not a zero-based index.
    ''' </summary>
    Friend WithEvents 月12_lb As Label
    Friend WithEvents 月11_lb As Label
    Friend WithEvents 月10_lb As Label
    Friend WithEvents 月9_lb As Label
    Friend WithEvents 月8_lb As Label
    Friend WithEvents 月7_lb As Label
    Friend WithEvents 月6_lb As Label
    Friend WithEvents 月5_lb As Label
    Friend WithEvents 月4_lb As Label
    Friend WithEvents 月3_lb As Label
    Friend WithEvents 月2_lb As Label
    Friend WithEvents 月1_lb As Label
    Friend WithEvents 月12_dgv As DataGridView
    Friend WithEvents 月11_dgv As DataGridView
    Friend WithEvents 月10_dgv As DataGridView
    Friend WithEvents 月9_dgv As DataGridView
    Friend WithEvents 月5_dgv As DataGridView
    Friend WithEvents 月4_dgv As DataGridView
    Friend WithEvents 月3_dgv As DataGridView
    Friend WithEvents 月2_dgv As DataGridView
    Friend WithEvents 月1_dgv As DataGridView
    Friend WithEvents 年份_cb As ComboBox
    Friend WithEvents 財務決算表_lb As Label
    Friend WithEvents 主表_dgv As DataGridView
    Friend WithEvents 語言_dgv As DataGridView

    ''' <summary>
    ''' ReadOnly lets these thirteen references be set only in a declaration or in a constructor of
    ''' this class. Other members can still fill or clear each DataSet's contents but cannot swap in
    ''' a new DataSet. Each is created by its own initializer (As New DataSet).
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    Private ReadOnly ds4 As New DataSet
    Private ReadOnly ds5 As New DataSet
    Private ReadOnly ds9 As New DataSet
    Private ReadOnly ds10 As New DataSet
    Private ReadOnly ds11 As New DataSet
    Private ReadOnly ds12 As New DataSet
    ''' <summary>
    ''' Unlike the fields above, ds13 is not ReadOnly, so any member can replace it with a new
    ''' DataSet at any time. Code that keeps an earlier reference to it may then hold an outdated
    ''' DataSet.
    ''' </summary>
    Dim ds13 As New DataSet
End Class
