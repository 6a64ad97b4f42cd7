Imports System.Data
Imports System.Data.SqlClient
Partial Public Class 工程材料表
    Inherits System.Windows.Forms.Form

    Friend WithEvents 合約_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 縮放2_bt As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 合約編號1_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 查詢_bt As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 關鍵字搜尋_tb As System.Windows.Forms.TextBox
    Friend WithEvents 詳細資料2_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 備註_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 保固_cb As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 驗收完成_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents 已驗收_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 合約工期_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 工程天數_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 日期差異_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 立約日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label414 As System.Windows.Forms.Label
    Friend WithEvents 驗收日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents 客戶名稱_tb As System.Windows.Forms.ComboBox
    Friend WithEvents Label375 As System.Windows.Forms.Label
    Friend WithEvents 工程名稱_中_tb As System.Windows.Forms.TextBox
    Friend WithEvents 工程名稱_英_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label378 As System.Windows.Forms.Label
    Friend WithEvents 報價明細表_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 合約編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 列印_bt As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 工程期1_ch As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents 工程執行主管_lb As System.Windows.Forms.Label
    Friend WithEvents 工程執行主管_cb As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Kept for the life of the form and refilled on each reload, so it is cleared rather than
    ''' replaced.
    ''' </summary>
    Private ReadOnly ds6 As DataSet
    ''' <summary>
    ''' When True, each reload shows the 工程名稱_中 column; otherwise it is hidden.
    ''' </summary>
    Private 放大 As Boolean
    ''' <summary>
    ''' Reloads the contract grid from the current filters, then hides, sizes and formats its
    ''' columns.
    ''' </summary>
    Private Sub Set_合約清單()
        合約_dgv.DataSource = Nothing
        ' Fill adds rows to a table that already exists, so without this the previous query's rows
        ' would stay in the grid.
        ds6.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        PA45 = 工程執行主管_cb.Text
        SQL_合約清單_驗收用()
        ' The columns below are hidden and sized by position, so the query must keep its column
        ' order. Column 29 uses "#,##0", so 1234567 shows as 1,234,567.
        da.Fill(ds6)
        合約_dgv.DataSource = ds6.Tables(0)
        conn.Close()
        合約_dgv.Columns(0).FillWeight = 160
        合約_dgv.Columns(1).Visible = False
        合約_dgv.Columns(2).Visible = False
        合約_dgv.Columns(3).Visible = False
        合約_dgv.Columns(4).Visible = False
        合約_dgv.Columns(5).Visible = False
        合約_dgv.Columns(6).Visible = False
        合約_dgv.Columns(7).Visible = False
        合約_dgv.Columns(8).Visible = False
        合約_dgv.Columns(9).Visible = False
        合約_dgv.Columns(10).Visible = False
        合約_dgv.Columns(11).Visible = False
        合約_dgv.Columns(12).Visible = False
        合約_dgv.Columns(13).Visible = False
        合約_dgv.Columns(14).Visible = False
        合約_dgv.Columns(15).Visible = False
        合約_dgv.Columns(16).Visible = False
        合約_dgv.Columns(17).Visible = False
        合約_dgv.Columns(18).Visible = False
        合約_dgv.Columns(19).Visible = False
        合約_dgv.Columns(20).Visible = False
        合約_dgv.Columns(21).Visible = False
        合約_dgv.Columns(22).Visible = False
        合約_dgv.Columns(23).Visible = False
        合約_dgv.Columns(24).Visible = False
        合約_dgv.Columns(25).Visible = False
        合約_dgv.Columns(26).Visible = False
        合約_dgv.Columns(27).Visible = False
        合約_dgv.Columns(28).Visible = False
        合約_dgv.Columns(29).FillWeight = 50
        合約_dgv.Columns(31).Visible = False
        合約_dgv.Columns("驗收結果").FillWeight = 40
        合約_dgv.Columns("驗收備註").Visible = False
        合約_dgv.Columns("工地驗收備註").Visible = False
        合約_dgv.Columns("驗收完成日期").Visible = False
        合約_dgv.Columns("保固期限").Visible = False
        合約_dgv.Columns("工程名稱_中").FillWeight = 300

        合約_dgv.Columns(29).DefaultCellStyle.Format = "#,##0"  '數字加逗號
        合約_dgv.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter  '數字欄置中

        ' AllowUserToAddRows is off above, so every row visited here is a data row.
        For i = 0 To 合約_dgv.Rows.Count - 1 Step +1
            ' Contracts with no acceptance result come back as DBNull and are set to False so they
            ' show as not accepted.
            If IsDBNull(合約_dgv.Item("驗收結果", i).Value) Then
                合約_dgv.Item("驗收結果", i).Value = False
            End If
        Next
        ' Applied after every reload because a new DataSource rebuilds the columns and their
        ' visibility.
        If 放大 = True Then
            合約_dgv.Columns("工程名稱_中").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
        End If
    End Sub
End Class
