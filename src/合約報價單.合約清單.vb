' Fills two grids from database queries: supervisors, and contracts filtered by keyword and
' contract number. Each routine unbinds its grid, calls a query routine before filling a new
' DataSet from the shared da adapter, binds the first table, closes the shared conn, then sets
' column widths.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    Private Sub Set_主管清單()
        Dim ds As New DataSet

        主管_dgv.DataSource = Nothing
        ds.Clear()

        主管_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing       '設定欄位表頭可自行調整高度

        主管_dgv.ColumnHeadersHeight = 25
        主管_dgv.AllowUserToAddRows = False
        主管_dgv.RowTemplate.Height = 45

        Call SQL_人事系統管理.SQL_系統組織結構圖_單位主管1()

        da.Fill(ds)
        主管_dgv.DataSource = ds.Tables(0)

        conn.Close()

        主管_dgv.Columns(0).FillWeight = 100
        主管_dgv.Columns(1).FillWeight = 50
        主管_dgv.Columns(2).FillWeight = 150
    End Sub

    Private Sub Set_合約清單1()
        Dim ds As New DataSet

        合約1_dgv.DataSource = Nothing
        ds.Clear()

        合約1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing       '設定欄位表頭可自行調整高度
        合約1_dgv.ColumnHeadersHeight = 25

        合約1_dgv.AllowUserToAddRows = False

        ' The query routine reads these shared values, so they must be set before it is called.
        PA = 關鍵字搜尋1_tb.Text
        PA46 = 合約編號2_cb.Text

        Call SQL_業務系統管理.SQL_合約清單_報價用()
        da.Fill(ds)

        合約1_dgv.DataSource = ds.Tables(0)

        conn.Close()

        合約1_dgv.Columns(0).FillWeight = 130
        合約1_dgv.Columns("工程名稱_中").FillWeight = 280
        合約1_dgv.Columns("簽回").FillWeight = 40
        合約1_dgv.Columns("審核通過").FillWeight = 40
        合約1_dgv.Columns("停止").FillWeight = 40

        ' Hides columns 1 to 38 by position, so the result needs at least 39 columns; 工程名稱_中 is
        ' shown again below.
        For X = 1 To 38
            合約1_dgv.Columns(X).Visible = False
        Next

        ' Null 停止 and 簽回 cells become False before display.
        For X = 0 To 合約1_dgv.Rows.Count - 1
            If IsDBNull(合約1_dgv.Item("停止", X).Value) = True Then 合約1_dgv.Item("停止", X).Value = False
            If IsDBNull(合約1_dgv.Item("簽回", X).Value) = True Then 合約1_dgv.Item("簽回", X).Value = False
        Next

        合約1_dgv.Columns("工程名稱_中").Visible = True
        合約1_dgv.PerformLayout()

    End Sub
End Class
