''' <summary>
''' A Windows Forms screen for viewing and editing exchange rates for three currencies, each with a
''' buy, sell and centre rate. On load it fills the form's labels from a language table, reads the
''' current rates, and lists the monthly history. The edit, save and cancel buttons switch the rate
''' boxes between editable and locked. Saving writes the year and month into the history and can
''' also update the current rates. The TextChanged handlers keep each centre rate equal to the
''' average of its buy and sell boxes. All database access goes through the shared conn, da and dr
''' that the SQL_ module calls set up.
''' </summary>
Public Class 匯率管理
    ''' <summary>
    ''' Holds the rate history shown in 歷史匯率_dgv; it is cleared before each refill so rows are not
    ''' added twice.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Holds the language rows shown in the hidden lookup grid 語言_dgv.
    ''' </summary>
    Dim ds4 As New DataSet
    ''' <summary>
    ''' Index 0 is the message for missing input when saving; index 1 is the message shown after a
    ''' rate is written. Both are filled by 語言轉換讀取.
    ''' </summary>
    Private ReadOnly 對話框(1) As String
    ''' <summary>
    ''' Columns are addressed by position, so this must run after the grid is bound to the data.
    ''' Only the centre and rate columns stay visible.
    ''' </summary>
    Private Sub Set_grid() '呼叫這個副程式後會對gridview產生以下設定
        歷史匯率_dgv.Columns(0).FillWeight = 60 '設定寬度 '年1
        歷史匯率_dgv.Columns(1).FillWeight = 60 '設定寬度 '月2
        歷史匯率_dgv.Columns(6).FillWeight = 60 '設定寬度 '印尼幣7
        歷史匯率_dgv.Columns(2).Visible = False '設定顯示 '買進3
        歷史匯率_dgv.Columns(3).Visible = False '設定顯示 '賣出4
        歷史匯率_dgv.Columns(2).FillWeight = 60 '設定寬度 '買進3
        歷史匯率_dgv.Columns(3).FillWeight = 60 '設定寬度 '賣出4
        歷史匯率_dgv.Columns(4).FillWeight = 60 '設定寬度 '中心5
        歷史匯率_dgv.Columns(5).FillWeight = 60 '設定寬度 '美金6
    End Sub
    ''' <summary>
    ''' The year and month boxes are what the lookup, insert and update queries refer to, so they
    ''' must match DateTimePicker1 before any write.
    ''' </summary>
    Private Sub Set_日期()
        年_tb.Text = Format(DateTimePicker1.Value, "yyyy")
        月_tb.Text = Format(DateTimePicker1.Value, "MM")
    End Sub
    ''' <summary>
    ''' Unbinding the grid before clearing ds, and clearing before da.Fill, replaces the list on
    ''' each refresh instead of appending to it.
    ''' </summary>
    Private Sub Set_歷史匯率清單()
        歷史匯率_dgv.DataSource = Nothing
        ds.Clear()
        歷史匯率_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        歷史匯率_dgv.ColumnHeadersHeight = 40
        歷史匯率_dgv.AllowUserToAddRows = False '不讓他自動增加列
        Call SQL_財務系統管理.SQL_匯率管理_歷史匯率清單()
        da.Fill(ds)
        歷史匯率_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Copying buy and then sell fires their TextChanged handlers, which recompute the centre box.
    ''' The centre value is then overwritten from column 4, so the stored value wins.
    ''' </summary>
    Private Sub 歷史匯率_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 歷史匯率_dgv.CellClick
        ' RowIndex is -1 when the header row is clicked, which has no data.
        If e.RowIndex = -1 Then Exit Sub
        買進匯率_tb.Text = 歷史匯率_dgv.Item(2, e.RowIndex).Value.ToString
        賣出匯率_tb.Text = 歷史匯率_dgv.Item(3, e.RowIndex).Value.ToString
        中心匯率_tb.Text = 歷史匯率_dgv.Item(4, e.RowIndex).Value.ToString
        美金匯率_tb.Text = 歷史匯率_dgv.Item(5, e.RowIndex).Value.ToString
        印尼盾_tb.Text = 歷史匯率_dgv.Item(6, e.RowIndex).Value.ToString
    End Sub
    ''' <summary>
    ''' Updates the row if one already exists for the picked year and month; otherwise it inserts
    ''' one. Either way, only one row per month is kept.
    ''' </summary>
    Private Sub Set_日期寫入()
        Call Set_日期()
        Call SQL_財務系統管理.SQL_匯率管理_查詢指定匯率()
        If dr.Read Then
            Call SQL_財務系統管理.SQL_匯率管理_修改匯率()
            conn.Close()
        Else
            Call SQL_財務系統管理.SQL_匯率管理_新增匯率()
            conn.Close()
        End If
        conn.Close()
        ' Shown after either the update or the insert.
        MsgBox(對話框(1))
    End Sub
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds4.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False '不讓他自動增加列
        Call SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds4)
        語言_dgv.DataSource = ds4.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Each language row whose 控件 column names a control or key sets that target from its 內容
    ''' column. If a key appears twice, the later row wins.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Call Set_語言()
        conn.Close()
        For x = 0 To 語言_dgv.Rows.Count - 1
            If Me.語言_dgv.Item("控件", x).Value.ToString = "匯率管理" Then Me.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "人民幣買進_lb" Then 人民幣買進_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "人民幣賣出_lb" Then 人民幣賣出_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "寫入歷史資料_cb" Then 寫入歷史資料_cb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "人民中心_lb" Then 人民中心_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "買美金_lb" Then 買美金_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "賣美金_lb" Then 賣美金_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "中美元_lb" Then 中美元_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "買印尼_lb" Then 買印尼_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "賣印尼_lb" Then 賣印尼_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "印尼盾_lb" Then 印尼盾_lb.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "修改_bt" Then 修改_bt.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "儲存修改_bt" Then 儲存修改_bt.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "取消_bt" Then 取消_bt.Text = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            ' The column header captions go into the shared 表頭 array instead of straight onto the
            ' grid.
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_年" Then 表頭(89) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_月" Then 表頭(90) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_買進匯率" Then 表頭(91) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_賣出匯率" Then 表頭(92) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_中心匯率" Then 表頭(93) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_美金匯率" Then 表頭(94) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "清單_dgv_印尼盾" Then 表頭(95) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
            If 語言_dgv.Item("控件", x).Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv.Item("內容", x).Value.ToString '介面名稱
        Next
    End Sub
    ''' <summary>
    ''' Order matters here. Labels and messages load first, then the current rates, then the
    ''' specified-month rates, and finally the history grid.
    ''' </summary>
    Private Sub 匯率管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        介面 = "H306"
        Call Set_語言()
        Call 語言轉換讀取()
        ' Rows are read in order. The first goes to the centre rate, the second to the US dollar
        ' rate and the third to the Indonesian rate. A missing row leaves "0.00".
        Call SQL_財務系統管理.SQL_匯率管理_查詢人民幣匯率()
        If dr.Read Then
            中心匯率_tb.Text = dr("匯率").ToString
        End If
        If 中心匯率_tb.Text = "" Then 中心匯率_tb.Text = "0.00"
        If dr.Read Then
            美金匯率_tb.Text = dr("匯率").ToString
        End If
        If 美金匯率_tb.Text = "" Then 美金匯率_tb.Text = "0.00"
        If dr.Read Then
            印尼盾_tb.Text = dr("匯率").ToString
        End If
        If 印尼盾_tb.Text = "" Then 印尼盾_tb.Text = "0.00"
        conn.Close()
        dr.Close()
        ' Setting the buy and sell boxes fires the averaging handlers. For example, 4.50 and 4.60
        ' make the centre 4.55, which replaces the value read above. The same buy and sell values
        ' are copied into the dollar and Indonesian boxes, so those rates are recomputed the same
        ' way.
        Call SQL_財務系統管理.SQL_匯率管理_查詢指定匯率()
        If dr.Read Then
            買進匯率_tb.Text = dr("買進匯率").ToString
            賣出匯率_tb.Text = dr("賣出匯率").ToString
            買進美金_tb.Text = dr("買進匯率").ToString
            賣出美金_tb.Text = dr("賣出匯率").ToString
            買進印尼_tb.Text = dr("買進匯率").ToString
            賣出印尼_tb.Text = dr("賣出匯率").ToString
        End If
        If 中心匯率_tb.Text = "" Then 中心匯率_tb.Text = "0.00"
        conn.Close()
        dr.Close()
        Call Set_歷史匯率清單()
        Call Set_grid()
        Call Set_日期()

    End Sub

    ''' <summary>
    ''' Clearing the boxes fires TextChanged, but the averaging handlers do nothing while either
    ''' side is empty. The centre rates come back only once both new values are typed.
    ''' </summary>
    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        中心匯率_tb.Enabled = True
        買進匯率_tb.Enabled = True
        賣出匯率_tb.Enabled = True
        美金匯率_tb.Enabled = True
        儲存修改_bt.Enabled = True
        取消_bt.Enabled = True
        中心匯率_tb.Text = ""
        買進匯率_tb.Text = ""
        賣出匯率_tb.Text = ""
        美金匯率_tb.Text = ""
        印尼盾_tb.Enabled = True
        印尼盾_tb.Text = ""
        買進印尼_tb.Enabled = True
        買進印尼_tb.Text = ""
        賣出印尼_tb.Enabled = True
        賣出印尼_tb.Text = ""
        買進美金_tb.Enabled = True
        買進美金_tb.Text = ""
        賣出美金_tb.Enabled = True
        賣出美金_tb.Text = ""
    End Sub

    ''' <summary>
    ''' Locks every rate box and the save and cancel buttons again.
    ''' </summary>
    Private Sub 取消_bt_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click
        中心匯率_tb.Enabled = False
        買進匯率_tb.Enabled = False
        賣出匯率_tb.Enabled = False
        儲存修改_bt.Enabled = False
        取消_bt.Enabled = False
        美金匯率_tb.Enabled = False
        買進美金_tb.Enabled = False
        賣出美金_tb.Enabled = False
        買進印尼_tb.Enabled = False
        賣出印尼_tb.Enabled = False
        印尼盾_tb.Enabled = False
    End Sub

    ''' <summary>
    ''' Unchecked means the current rates are being updated. The month written is forced to today's,
    ''' and the current-rate record is updated as well. Checked writes only the history row for the
    ''' month chosen in DateTimePicker1.
    ''' </summary>
    Private Sub 儲存修改_bt_Click(sender As Object, e As EventArgs) Handles 儲存修改_bt.Click
        ' Only these four boxes are required; the dollar boxes are not checked.
        If 中心匯率_tb.Text = "" Or 買進匯率_tb.Text = "" Or 賣出匯率_tb.Text = "" Or 印尼盾_tb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        Else
            If 寫入歷史資料_cb.Checked = False Then
                ' Set_日期寫入 reads the year and month from the picker, so the picker has to be set
                ' to today first.
                DateTimePicker1.Value = Today
                Call Set_日期寫入()
                Call SQL_財務系統管理.SQL_匯率管理_修改人民幣匯率()
                conn.Close()
                dr.Close()
            Else
                Call Set_日期寫入()
            End If

        End If
        中心匯率_tb.Enabled = False
        買進匯率_tb.Enabled = False
        賣出匯率_tb.Enabled = False
        美金匯率_tb.Enabled = False
        儲存修改_bt.Enabled = False
        取消_bt.Enabled = False
        印尼盾_tb.Enabled = False
        買進美金_tb.Enabled = False
        賣出美金_tb.Enabled = False
        賣出印尼_tb.Enabled = False
        買進印尼_tb.Enabled = False
        ' Set_grid must follow the refresh because rebinding rebuilds the columns.
        Call Set_歷史匯率清單()
        Call Set_grid()
        Call Set_日期()
    End Sub

    ''' <summary>
    ''' Val reads only the leading number, so text that is not a number counts as 0. For example,
    ''' "4.5x" and "4.7" give (4.5+4.7)/2 = 4.6.
    ''' </summary>
    Private Sub 買進匯率_tb_TextChanged(sender As Object, e As EventArgs) Handles 買進匯率_tb.TextChanged
        If 買進匯率_tb.Text <> "" And 賣出匯率_tb.Text <> "" Then
            中心匯率_tb.Text = (Val(買進匯率_tb.Text) + Val(賣出匯率_tb.Text)) / 2
        End If
    End Sub

    Private Sub 賣出匯率_tb_TextChanged(sender As Object, e As EventArgs) Handles 賣出匯率_tb.TextChanged
        If 買進匯率_tb.Text <> "" And 賣出匯率_tb.Text <> "" Then
            中心匯率_tb.Text = (Val(買進匯率_tb.Text) + Val(賣出匯率_tb.Text)) / 2
        End If
    End Sub

    ''' <summary>
    ''' Same averaging as the main rate, applied to the US dollar buy and sell boxes.
    ''' </summary>
    Private Sub 買進美金_tb_TextChanged(sender As Object, e As EventArgs) Handles 買進美金_tb.TextChanged
        If 買進美金_tb.Text <> "" And 賣出美金_tb.Text <> "" Then
            美金匯率_tb.Text = (Val(買進美金_tb.Text) + Val(賣出美金_tb.Text)) / 2
        End If
    End Sub

    Private Sub 賣出買金_TextChanged(sender As Object, e As EventArgs) Handles 賣出美金_tb.TextChanged
        If 買進美金_tb.Text <> "" And 賣出美金_tb.Text <> "" Then
            美金匯率_tb.Text = (Val(買進美金_tb.Text) + Val(賣出美金_tb.Text)) / 2
        End If
    End Sub

    ''' <summary>
    ''' Same averaging, applied to the Indonesian buy and sell boxes to produce 印尼盾_tb.
    ''' </summary>
    Private Sub 買進印尼_tb_TextChanged(sender As Object, e As EventArgs) Handles 買進印尼_tb.TextChanged
        If 買進印尼_tb.Text <> "" And 賣出印尼_tb.Text <> "" Then
            印尼盾_tb.Text = (Val(買進印尼_tb.Text) + Val(賣出印尼_tb.Text)) / 2
        End If
    End Sub

    Private Sub 賣出印尼_tb_TextChanged(sender As Object, e As EventArgs) Handles 賣出印尼_tb.TextChanged
        If 買進印尼_tb.Text <> "" And 賣出印尼_tb.Text <> "" Then
            印尼盾_tb.Text = (Val(買進印尼_tb.Text) + Val(賣出印尼_tb.Text)) / 2
        End If
    End Sub

End Class
