' Shows rows from SQL_特別功能_介面一 in 介面_dgv and, on a 修改_bt click, passes each row's 內容, 介面 and 控件
' values through 全域變數 to SQL_特別功能_修改一, then reloads the grid.
Imports HX_VALMELOR_ERP_SYS.SQL_Module
Public Class 特別功能
    Private ReadOnly ds2 As New DataSet
    Private Sub Set_介面()
        介面_dgv.DataSource = Nothing
        ' Fill adds rows to the tables already in ds2, so clearing first keeps a reload from
        ' stacking duplicate rows.
        ds2.Clear()
        介面_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '設定標題
        介面_dgv.ColumnHeadersHeight = 25
        介面_dgv.AllowUserToAddRows = False
        Call SQL_資料庫系統管理.SQL_特別功能_介面一()


        da.Fill(ds2)
        介面_dgv.DataSource = ds2.Tables(0)

        conn.Close()
    End Sub
    Private Sub 特別功能_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_介面()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click

        For i As Integer = 0 To 介面_dgv.Rows.Count() - 1
            資料數 = 介面_dgv.Rows.Count
            Call MyModule1.進度條()
            全域變數.PA10 = 介面_dgv("內容", i).Value.ToString
            全域變數.PA9 = 介面_dgv("介面", i).Value.ToString
            全域變數.PA8 = 介面_dgv("控件", i).Value.ToString

            Call SQL_資料庫系統管理.SQL_特別功能_修改一()

        Next
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
        ' Reloading shows the grid as stored after all updates.
        Set_介面()
    End Sub
End Class
