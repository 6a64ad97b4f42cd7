Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the to-do tree node that 更新_bt_Click has just added.
    ''' </summary>
    Private NN1 As Integer

    ''' <summary>
    ''' User switch for rank "00": takes on the chosen user's rank, permissions, name and department, shows
    ''' the name in the title as the sign-in does, then applies the menus, the desktop and the to-do list again.
    ''' </summary>
    Private Sub 使用者1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 使用者1_cb.SelectedIndexChanged
        If 使用者1_cb.Text = gUserName Then Exit Sub
        SQL_使用者級別宣告_主畫面()
        If dr.Read Then 登入人級別 = dr("級別").ToString.Trim
        conn.Close()
        SQL_使用者權限宣告_主畫面()
        If dr.Read Then
            For i As Integer = 1 To 權限數量
                CC(i) = Not IsDBNull(dr(i - 1)) AndAlso CBool(dr(i - 1))
            Next
        End If
        conn.Close()
        SQL_使用者部門_主畫面(使用者1_cb.Text)
        If dr.Read Then 登入人部門 = dr("部門").ToString
        conn.Close()
        gUserName = 使用者1_cb.Text
        Me.Text = Split(Me.Text, "  --  ")(0) & "  --  " & g_conn_type & "  --  " & gUserName & "  --  系統版本  :" & 版本 & If(gUserName = "王小明", " -- IP : " & 登入人IP, "")
        ' The Load only hides separators, so those hidden for the previous user are shown again first.
        For Each 分割線 As ToolStripSeparator In {ToolStripSeparator1, ToolStripSeparator2, ToolStripSeparator3, ToolStripSeparator5, ToolStripSeparator6, ToolStripSeparator7, ToolStripSeparator8, ToolStripSeparator9, ToolStripSeparator11, ToolStripSeparator14, ToolStripSeparator15, ToolStripSeparator16, ToolStripSeparator17, ToolStripSeparator18, ToolStripSeparator19, ToolStripSeparator20, ToolStripSeparator21, ToolStripSeparator22, ToolStripSeparator23, ToolStripSeparator24, ToolStripSeparator25, ToolStripSeparator27, ToolStripSeparator28, ToolStripSeparator29, ToolStripSeparator30, ToolStripSeparator31, ToolStripSeparator32, ToolStripSeparator33, ToolStripSeparator34, ToolStripSeparator35, ToolStripSeparator36, ToolStripSeparator37}
            分割線.Visible = True
        Next
        HXGPSERPSYS_Load(Me, EventArgs.Empty)
        HXGPSERPSYS_Siz()
        更新_bt.PerformClick()
    End Sub
End Class
