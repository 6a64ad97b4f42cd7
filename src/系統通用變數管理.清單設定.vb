' Loads the management screen's grids from the database. Each Set_ method unbinds its grid,
' applies the same header and no-new-row settings, runs a query routine, fills a DataSet and binds
' its first table, then closes conn and adjusts column widths. The fill always comes straight
' after the query call and conn is closed after the fill, so that order has to be kept. Paired
' grids (介面/介面1, 控件/控件1, 內容/內容1) run the same queries, and each second grid reads its inputs from
' the matching 1 text boxes. Set_伺服器狀態 adds a progress-bar column through Set_進度條顯示 after binding.
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only this loader catches errors, showing the message in a box; every other loader here lets
    ''' exceptions reach its caller.
    ''' </summary>
    Private Sub Set_伺服器1清單()
        Try

            Dim ds As New DataSet
            資料庫清單1_dgv.DataSource = Nothing
            ds.Clear()

            資料庫清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            資料庫清單1_dgv.ColumnHeadersHeight = 25
            資料庫清單1_dgv.AllowUserToAddRows = False

            SQL_資料庫系統管理.SQL_伺服器1清單()

            da.Fill(ds)

            資料庫清單1_dgv.DataSource = ds.Tables(0)

            conn.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Column 0 gets twice the fill weight of column 1 (100 against 50), so under fill sizing it
    ''' takes about two thirds of the width the two share.
    ''' </summary>
    Private Sub Set_工程圖片資料庫狀態()

        Dim ds As New DataSet
        工程圖片資料庫管理_dgv.DataSource = Nothing
        ds.Clear()

        工程圖片資料庫管理_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        工程圖片資料庫管理_dgv.ColumnHeadersHeight = 25
        工程圖片資料庫管理_dgv.AllowUserToAddRows = False

        SQL_工程系統管理.SQL_工程圖片資料庫管理查詢()

        da.Fill(ds)

        工程圖片資料庫管理_dgv.DataSource = ds.Tables(0)

        conn.Close()

        工程圖片資料庫管理_dgv.Columns(0).FillWeight = 100
        工程圖片資料庫管理_dgv.Columns(1).FillWeight = 50
    End Sub

    ''' <summary>
    ''' Mirrors Set_工程圖片資料庫狀態, with a different query and grid but the same 100:50 column weights.
    ''' </summary>
    Private Sub Set_工程文件資料庫狀態()

        Dim ds As New DataSet
        工程文件資料庫管理_dgv.DataSource = Nothing
        ds.Clear()

        工程文件資料庫管理_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        工程文件資料庫管理_dgv.ColumnHeadersHeight = 25
        工程文件資料庫管理_dgv.AllowUserToAddRows = False

        SQL_工程系統管理.SQL_工程文件資料庫管理查詢()

        da.Fill(ds)

        工程文件資料庫管理_dgv.DataSource = ds.Tables(0)

        conn.Close()

        工程文件資料庫管理_dgv.Columns(0).FillWeight = 100
        工程文件資料庫管理_dgv.Columns(1).FillWeight = 50

    End Sub

    Private Sub Set_伺服器狀態()

        Dim ds As New DataSet
        伺服器狀態_dgv.DataSource = Nothing
        ' Set_進度條顯示 inserts a column named 容量 on every call, so the previous one is removed first;
        ' without this, each refresh would add another progress column.
        If 伺服器狀態_dgv.Columns.Contains("容量") Then 伺服器狀態_dgv.Columns.Remove("容量")
        ds.Clear()

        伺服器狀態_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        伺服器狀態_dgv.ColumnHeadersHeight = 25
        伺服器狀態_dgv.AllowUserToAddRows = False

        SQL_資料庫系統管理.SQL_資料庫狀態()

        da.Fill(ds)

        伺服器狀態_dgv.DataSource = ds.Tables(0)

        conn.Close()
        ' Must run after binding, because inserting at index 5 needs bound columns 0 to 4 to exist
        ' already. The new column becomes index 5, which the next lines center.
        Set_進度條顯示()
        伺服器狀態_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.000"
        伺服器狀態_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        伺服器狀態_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        伺服器狀態_dgv.Columns(0).FillWeight = 120
        伺服器狀態_dgv.Columns(1).FillWeight = 180
        伺服器狀態_dgv.Columns(2).FillWeight = 55
        伺服器狀態_dgv.Columns(3).FillWeight = 70
        伺服器狀態_dgv.Columns(4).Visible = False
    End Sub

    ''' <summary>
    ''' Builds the progress column; its Name 容量 is what Set_伺服器狀態 checks for when it removes the
    ''' column before the next refresh.
    ''' </summary>
    Private Sub Set_進度條顯示()
        Dim oProgressBarColumn As New DGV進度條.DataGridViewProgressColumn
        oProgressBarColumn.FillWeight = 100
        oProgressBarColumn.DataPropertyName = "容量"      '進度條Column只需要指定1筆，可以是數值或是文字
        oProgressBarColumn.HeaderText = 表頭(164)
        oProgressBarColumn.Name = "容量"
        oProgressBarColumn.DataPropertyName = 表頭(164)
        '加入DataGridView
        伺服器狀態_dgv.Columns.Insert(5, oProgressBarColumn)
    End Sub

    ''' <summary>
    ''' Weights of 30 and 100 give column 0 about 30/130, roughly 23%, of the fill width.
    ''' </summary>
    Private Sub Set_介面()

        Dim ds As New DataSet
        介面_dgv.DataSource = Nothing
        ds.Clear()

        介面_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        介面_dgv.ColumnHeadersHeight = 25
        介面_dgv.AllowUserToAddRows = False

        SQL_資料庫系統管理.SQL_系統語言控制_介面()
        da.Fill(ds)
        介面_dgv.DataSource = ds.Tables(0)
        conn.Close()

        介面_dgv.Columns(0).FillWeight = 30
        介面_dgv.Columns(1).FillWeight = 100
    End Sub

    ''' <summary>
    ''' Runs the same query as Set_介面 but binds the result to the second grid, keeping the same
    ''' 30:100 weights.
    ''' </summary>
    Private Sub Set_介面1()

        Dim ds As New DataSet
        介面1_dgv.DataSource = Nothing
        ds.Clear()

        介面1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        介面1_dgv.ColumnHeadersHeight = 25
        介面1_dgv.AllowUserToAddRows = False

        SQL_資料庫系統管理.SQL_系統語言控制_介面()
        da.Fill(ds)
        介面1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        介面1_dgv.Columns(0).FillWeight = 30
        介面1_dgv.Columns(1).FillWeight = 100
    End Sub
    Private Sub Set_控件()

        Dim ds As New DataSet
        控件_dgv.DataSource = Nothing
        ds.Clear()

        控件_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        控件_dgv.ColumnHeadersHeight = 25
        控件_dgv.AllowUserToAddRows = False
        ' Read at call time, so this grid follows whatever 介面_tb holds when Set_控件 runs; Set_控件1
        ' reads 介面1_tb instead.
        PA = 介面_tb.Text
        SQL_資料庫系統管理.SQL_系統語言控制_控件()
        da.Fill(ds)
        控件_dgv.DataSource = ds.Tables(0)
        conn.Close()

    End Sub

    Private Sub Set_控件1()

        Dim ds As New DataSet
        控件1_dgv.DataSource = Nothing
        ds.Clear()

        控件1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        控件1_dgv.ColumnHeadersHeight = 25
        控件1_dgv.AllowUserToAddRows = False
        PA = 介面1_tb.Text
        SQL_資料庫系統管理.SQL_系統語言控制_控件()
        da.Fill(ds)
        控件1_dgv.DataSource = ds.Tables(0)
        conn.Close()

    End Sub

    ''' <summary>
    ''' Column 0 is locked while column 1 stays editable, with editing starting as soon as a cell is
    ''' entered; Set_內容1 makes both columns read-only.
    ''' </summary>
    Private Sub Set_內容()

        Dim ds As New DataSet
        內容_dgv.DataSource = Nothing
        ds.Clear()

        內容_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        內容_dgv.ColumnHeadersHeight = 25
        內容_dgv.AllowUserToAddRows = False
        ' Uses the same 介面 text box as Set_控件 along with 控件_tb; both are assigned before the query
        ' call, keeping that order.
        PA = 介面_tb.Text
        PA1 = 控件_tb.Text
        SQL_資料庫系統管理.SQL_系統語言控制_內容()
        da.Fill(ds)
        內容_dgv.DataSource = ds.Tables(0)
        conn.Close()

        內容_dgv.Columns(0).FillWeight = 10
        內容_dgv.Columns(1).FillWeight = 90

        內容_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        內容_dgv.Columns(0).ReadOnly = True
    End Sub


    ''' <summary>
    ''' Read-only counterpart of Set_內容, filled from the 介面1 and 控件1 text boxes.
    ''' </summary>
    Private Sub Set_內容1()

        Dim ds As New DataSet
        內容1_dgv.DataSource = Nothing
        ds.Clear()

        內容1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        內容1_dgv.ColumnHeadersHeight = 25
        內容1_dgv.AllowUserToAddRows = False
        PA = 介面1_tb.Text
        PA1 = 控件1_tb.Text
        SQL_資料庫系統管理.SQL_系統語言控制_內容()
        da.Fill(ds)
        內容1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        內容1_dgv.Columns(0).FillWeight = 10
        內容1_dgv.Columns(1).FillWeight = 90
        內容1_dgv.Columns(0).ReadOnly = True
        內容1_dgv.Columns(1).ReadOnly = True

    End Sub


    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' ds4 is kept beyond this method rather than created here, so it is cleared before the
        ' fill; otherwise each call would add rows to the table it already holds.
        ds4.Clear()

        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False

        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds4)

        語言_dgv.DataSource = ds4.Tables(0)

        conn.Close()
    End Sub


End Class
