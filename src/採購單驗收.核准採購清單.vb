' Loads approved purchase records into the 已核准_dgv grid. Set_核准採購清單 unbinds and configures the
' grid, then calls SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_已核准. It fills a new DataSet through the shared
' adapter da, binds the first table and closes conn. Only the first column stays visible.
Imports System.Data.SqlClient

Partial Public Class 採購單驗收
    Inherits Form


    ''' <summary>
    ''' Bound to the first result table of the approved query; only column 0 is shown to the user.
    ''' </summary>
    Friend WithEvents 已核准_dgv As DataGridView
    Friend WithEvents 全部取消1_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents 指定入庫單號_lb As Label
    Friend WithEvents 指定入庫單號_tb As TextBox
    Friend WithEvents 開立指定入庫單_tsm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents 選定內容加入指定入庫申請單_tsm As ToolStripMenuItem
    Friend WithEvents 指定入庫申請單建立完成_tsm As ToolStripMenuItem
    Friend WithEvents 入庫申請_dgv As DataGridView
    Friend WithEvents 指定入庫單號1_lb As Label
    Friend WithEvents 指定入庫單號1_tb As TextBox
    Friend WithEvents 入庫明細_dgv As DataGridView
    Friend WithEvents 物料圖檔_pb As PictureBox
    Friend WithEvents 物料圖檔1_pb As PictureBox
    Friend WithEvents 採購單號_lb As Label
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents SYS_DEBUG_tp As TabPage
    Friend WithEvents 無料明細_dgv As DataGridView
    Friend WithEvents 群組編碼_lb As Label
    Friend WithEvents 群組編碼_cb As ComboBox
    Friend WithEvents 物料清單_dgv As DataGridView
    Friend WithEvents 物料規格_dgv As DataGridView
    Friend WithEvents 料號_lb As Label
    Friend WithEvents 料號_tb As TextBox
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Rebuilds the grid from scratch on each call, so repeated calls reload current data rather
    ''' than append.
    ''' </summary>
    Private Sub Set_核准採購清單()
        Dim dscust As DataSet

        已核准_dgv.DataSource = Nothing
        dscust = New DataSet
        dscust.Clear()

        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已核准_dgv.ColumnHeadersHeight = 25
        已核准_dgv.AllowUserToAddRows = False
        ' Must run before da.Fill, since Fill reads through da.
        Call SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_已核准()
        da.Fill(dscust)
        已核准_dgv.DataSource = dscust.Tables(0)
        conn.Close()
        已核准_dgv.Columns(0).FillWeight = 125
        已核准_dgv.Columns(1).Visible = False
        已核准_dgv.Columns(2).Visible = False
        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(6).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(12).Visible = False
        已核准_dgv.Columns(13).Visible = False
        已核准_dgv.Columns(14).Visible = False
        已核准_dgv.Columns(15).Visible = False
        已核准_dgv.PerformLayout()

    End Sub


End Class
