' Fills four DataGridViews on the purchase request form from shared data-access routines: a
' supervisor list and the unapproved, voided and approved request lists. Each loader follows the
' same order: clear the grid's binding, set header and row layout, run a SQL_ routine, fill a
' fresh DataSet through the shared da, bind its first table, close the shared conn, then set
' column widths and visibility. The width and visibility steps come after binding because the
' columns exist only once the grid is bound.
Imports System.Data.SqlClient
Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    Friend WithEvents 開立建築物料請購單_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 刪除請購單上點選資料_bt As Button
    Friend WithEvents 需求日期_dtp As DateTimePicker
    Friend WithEvents 需求日期_lb As Label
    Friend WithEvents 操作_lb As Label
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents 重新整理_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 合約號_lb As Label
    Friend WithEvents 合約號_tb As TextBox
    Friend WithEvents 新群組1_cb As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents 合約編號3_tb As TextBox
    Friend WithEvents 合約編號2_tb As TextBox
    Friend WithEvents 合約編號1_tb As TextBox
    Friend WithEvents 合約編號_cb As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents 備註_tb As TextBox
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' Grid bound by Set_主管清單 to the supervisor query result.
    ''' </summary>
    Friend WithEvents 主管_dgv As DataGridView
    Friend WithEvents 詳細資料2_ch As CheckBox

    ''' <summary>
    ''' Sets DataSource to Nothing first so the new table replaces the old binding instead of
    ''' merging with it; the column steps then need at least three columns in the result.
    ''' </summary>
    Private Sub Set_主管清單()
        '用來選擇誰是發票人用的
        Dim ds As New DataSet
        主管_dgv.DataSource = Nothing '↓清空資料
        ds.Clear() '↓清空資料
        主管_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing  '欄位高度可調整   
        主管_dgv.ColumnHeadersHeight = 25 ' 你想要的標頭列高度除    
        主管_dgv.AllowUserToAddRows = False '↓不顯示最後一欄空白行
        主管_dgv.RowTemplate.Height = 45   '↓dgv行高設定
        ' This loader opens the database itself before the query, unlike the other three loaders,
        ' which go straight to their SQL_ routine.
        Call 開啟資料庫() '↓開啟資料庫
        Call SQL_人事系統管理.SQL_系統組織結構圖_單位主管1
        ' Fills from da as left by the preceding SQL_ call, so that call must come first.
        da.Fill(ds)
        主管_dgv.DataSource = ds.Tables(0) '↓將資料引用到DataGridView
        ' FillWeight values 100, 50 and 150 sum to 300, so fill-mode columns get 1/3, 1/6 and 1/2
        ' of the fill width.
        conn.Close() '↓關閉資料庫連結
        '-----  ↓欄位寬度設定
        主管_dgv.Columns(0).FillWeight = 100
        主管_dgv.Columns(1).FillWeight = 50
        主管_dgv.Columns(2).FillWeight = 150
    End Sub

    ''' <summary>
    ''' Shows the unapproved list with only columns 0, 1, 2 and 6 visible, with weights 120, 160, 90
    ''' and 120 out of 490. The query must return at least twelve columns, or the index steps below
    ''' throw.
    ''' </summary>
    Private Sub Set_清單2()
        Dim ds As New DataSet
        未核准_dgv.DataSource = Nothing '↓清空資料
        ds.Clear() '↓清空資料
        未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing  '欄位高度可調整   
        未核准_dgv.ColumnHeadersHeight = 40 '重要設定標頭列高度除    
        未核准_dgv.AllowUserToAddRows = False '↓不顯示最後一欄空白行
        ' Prepares the shared da for the Fill on the next line.
        Call SQL_跨介面共用.SQL_建築物料請購單申請_未核准()
        da.Fill(ds)
        未核准_dgv.DataSource = ds.Tables(0) '↓將資料引用到DataGridView
        ' Closes the shared connection before the layout steps, which touch only the bound grid.
        conn.Close() '↓關閉資料庫連結
        '-----  ↓欄位寬度設定
        未核准_dgv.Columns(0).FillWeight = 120 '合約號
        未核准_dgv.Columns(1).FillWeight = 160 '客戶編號
        未核准_dgv.Columns(2).FillWeight = 90 '待收款日期

        未核准_dgv.Columns(3).Visible = False '↓砍欄位
        未核准_dgv.Columns(4).Visible = False
        未核准_dgv.Columns(5).Visible = False

        未核准_dgv.Columns(7).Visible = False
        未核准_dgv.Columns(8).Visible = False
        未核准_dgv.Columns(9).Visible = False
        未核准_dgv.Columns(10).Visible = False
        未核准_dgv.Columns(11).Visible = False
        未核准_dgv.Columns(6).FillWeight = 120 '合約號
        未核准_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Same layout as Set_清單2, applied to the voided list: twelve or more columns, with 3 to 5 and
    ''' 7 to 11 hidden.
    ''' </summary>
    Private Sub Set_清單3()
        Dim ds As New DataSet
        作廢清單_dgv.DataSource = Nothing '↓清空資料
        ds.Clear() '↓清空資料
        作廢清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing  '欄位高度可調整   
        作廢清單_dgv.ColumnHeadersHeight = 40 '重要設定標頭列高度除    
        作廢清單_dgv.AllowUserToAddRows = False '↓不顯示最後一欄空白行
        Call SQL_跨介面共用.SQL_建築物料請購單申請_作廢清單()
        da.Fill(ds)
        作廢清單_dgv.DataSource = ds.Tables(0) '↓將資料引用到DataGridView
        conn.Close() '↓關閉資料庫連結
        '-----  ↓欄位寬度設定
        作廢清單_dgv.Columns(0).FillWeight = 120 '合約號
        作廢清單_dgv.Columns(1).FillWeight = 160 '契約書編號
        作廢清單_dgv.Columns(2).FillWeight = 90 '待收款日期

        作廢清單_dgv.Columns(3).Visible = False '↓砍欄位
        作廢清單_dgv.Columns(4).Visible = False
        作廢清單_dgv.Columns(5).Visible = False

        作廢清單_dgv.Columns(7).Visible = False
        作廢清單_dgv.Columns(8).Visible = False
        作廢清單_dgv.Columns(9).Visible = False
        作廢清單_dgv.Columns(10).Visible = False
        作廢清單_dgv.Columns(11).Visible = False
        作廢清單_dgv.Columns(6).FillWeight = 120 '客戶名稱
    End Sub

    ''' <summary>
    ''' Same pattern for the approved list, but its query comes from SQL_請採購系統管理, not SQL_跨介面共用.
    ''' </summary>
    Private Sub Set_清單4()
        Dim ds As New DataSet
        已核准_dgv.DataSource = Nothing '↓清空資料
        ds.Clear() '↓清空資料
        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing  '欄位高度可調整   
        已核准_dgv.ColumnHeadersHeight = 40 '重要設定標頭列高度除    
        已核准_dgv.AllowUserToAddRows = False '↓不顯示最後一欄空白行
        ' Must run before da.Fill so the fill reads the approved-list query.
        Call SQL_請採購系統管理.SQL_建築物料請購單申請_已核准()
        da.Fill(ds)
        已核准_dgv.DataSource = ds.Tables(0) '↓將資料引用到DataGridView
        conn.Close() '↓關閉資料庫連結
        '-----  ↓欄位寬度設定
        已核准_dgv.Columns(0).FillWeight = 120 '合約號
        已核准_dgv.Columns(1).FillWeight = 160 '客戶編號
        已核准_dgv.Columns(2).FillWeight = 90 '待收款日期

        已核准_dgv.Columns(3).Visible = False '↓砍欄位
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False

        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(6).FillWeight = 120 '客戶名稱
    End Sub

End Class
