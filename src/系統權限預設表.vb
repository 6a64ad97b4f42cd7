' Shows the default permission table in two grids, both filled from the same query, with the first
' two columns of the second grid read-only. Loading the form makes it a maximized MDI child of
' HX_VALMELOR_ERP_SYS, fills both grids, and copies each numbered checkbox caption from 系統使用者管理.
' It then applies the main form's font size, and closing the form calls MyModule1.虛擬桌面開啟.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class 系統權限預設表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row height starts at 25 and changes only when exactly one spacing box is checked; for
    ''' example, only 大間距1_ch gives 75, while none or several checked keeps 25.
    ''' </summary>
    Private Sub Set_權限清單()
        清單_dgv.DataSource = Nothing
        ds.Clear()

        清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單_dgv.ColumnHeadersHeight = 25

        清單_dgv.AllowUserToAddRows = False
        清單_dgv.RowTemplate.Height = 25
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            清單_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            清單_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            清單_dgv.RowTemplate.Height = 25
        End If

        ' The query call must leave da ready, since Fill loads its result into ds and the grid
        ' binds to the first table.
        SQL_資料庫系統管理.SQL_系統權限預設表()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        清單_dgv.Columns(0).FillWeight = 150
        清單_dgv.Columns(1).FillWeight = 30

        ' Hides the 權限數量 columns after the first two; for example, 權限數量 = 3 hides columns 2 to 4.
        For i As Integer = 0 To 權限數量 - 1
            清單_dgv.Columns(i + 2).Visible = False
        Next
        清單_dgv.PerformLayout()
    End Sub
    ''' <summary>
    ''' Mirrors Set_權限清單, but for 清單1_dgv with its own ds1.
    ''' </summary>
    Private Sub Set_權限清單1()
        清單1_dgv.DataSource = Nothing
        ds1.Clear()

        清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單1_dgv.ColumnHeadersHeight = 25

        清單1_dgv.AllowUserToAddRows = False
        清單1_dgv.RowTemplate.Height = 25
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            清單1_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            清單1_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            清單1_dgv.RowTemplate.Height = 25
        End If

        SQL_資料庫系統管理.SQL_系統權限預設表()
        da.Fill(ds1)
        清單1_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        清單1_dgv.Columns(0).ReadOnly = True
        清單1_dgv.Columns(1).ReadOnly = True

        清單1_dgv.Columns(0).FillWeight = 150
        清單1_dgv.Columns(1).FillWeight = 30

        For i As Integer = 0 To 權限數量 - 1
            清單1_dgv.Columns(i + 2).Visible = False
        Next
        清單1_dgv.PerformLayout()
    End Sub
    Private Sub 系統權限預設表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        Set_權限清單()
        Set_權限清單1()

        ' Find searches all child controls, and (0) throws if no CheckBox with that number exists
        ' on either form.
        For i As Integer = 1 To 權限數量
            Dim 權限1 As CheckBox = Controls.Find("CheckBox" & i.ToString(), True)(0)
            Dim 權限2 As CheckBox = 系統使用者管理.Controls.Find("CheckBox" & i.ToString(), True)(0)
            權限1.Text = 權限2.Text
        Next

        MyModule1.清單字體大小調整()
        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        清單1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    Private Sub 系統權限預設表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MyModule1.虛擬桌面開啟()
    End Sub
End Class
