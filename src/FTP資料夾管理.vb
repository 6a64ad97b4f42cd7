''' <summary>
''' Shows FTP folder records from the database in a grid and edits them through text boxes. On load
''' the form docks in the main MDI window, points WebBrowser1 at Target and fills the grid. Clicking
''' a row copies its four columns into the text boxes. Add, modify and delete each run their SQL
''' routine, close the shared conn and reload the grid.
''' </summary>
Public Class FTP資料夾管理
    Private ReadOnly ds As DataSet = New DataSet
    Private Sub Set_使用者清單()
        資料夾清單_dgv.DataSource = Nothing
        ds.Clear()
        資料夾清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料夾清單_dgv.ColumnHeadersHeight = 25
        資料夾清單_dgv.AllowUserToAddRows = False
        ' Runs before da.Fill, so any setup it does on the shared da and conn is in place for the
        ' fill.
        SQL_資料庫系統管理.SQL_FTP資料夾管理表()
        da.Fill(ds)
        資料夾清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        資料夾清單_dgv.Columns(0).FillWeight = 70
        資料夾清單_dgv.Columns(1).FillWeight = 200
        資料夾清單_dgv.Columns(2).FillWeight = 200
        資料夾清單_dgv.Columns(3).FillWeight = 70
    End Sub

    Private Sub FTP資料夾管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Target1 = Target
        WebBrowser1.Url = New Uri(Target1)
        Call Set_使用者清單()
    End Sub

    Private Sub FTP資料夾管理_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub
    Private Sub 資料夾清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 資料夾清單_dgv.CellClick
        ' Clicking the header gives row -1, which cannot be used as a row index.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        資料夾名稱_tb.Text = 資料夾清單_dgv(0, e.RowIndex).Value.ToString
        指定頁面_tb.Text = 資料夾清單_dgv(1, e.RowIndex).Value.ToString
        備註_tb.Text = 資料夾清單_dgv(2, e.RowIndex).Value.ToString
        指定_tb.Text = 資料夾清單_dgv(3, e.RowIndex).Value.ToString
    End Sub
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        SQL_資料庫系統管理.SQL_FTP資料夾管理表_新增()
        conn.Close()
        Call Set_使用者清單()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        SQL_資料庫系統管理.SQL_FTP資料夾管理表_修改()
        conn.Close()
        Call Set_使用者清單()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        Dim 提示訊息 As String
        ' Any value other than exactly this string gets the Indonesian prompt.
        If 系統語言 = "繁體中文" Then
            提示訊息 = "確定要刪除該筆資料!!"
        Else
            提示訊息 = "Apakah Anda yakin ingin menghapus data ini?!!"
        End If
        ' Only OK deletes; Cancel leaves the data and the grid unchanged.
        Select Case MsgBox(提示訊息, vbOKCancel)
            Case vbOK
                SQL_資料庫系統管理.SQL_FTP資料夾管理表_刪除()
                conn.Close()
                Call Set_使用者清單()
            Case vbCancel
        End Select
    End Sub
End Class
