''' <summary>
''' Dialog opened by 合約執行進度 to renumber a contract. The caller hands over the current number
''' in PA18 and its parts (約號甲方, 約號排序, 約號尾序) in PA19 to PA21.
''' </summary>
Public Class 合約編號修改器

    Private Sub 合約編號修改器_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        原合約編號_tb.Text = PA18
        公司_cb.Text = If(Strings.Left(PA18, 7) = "MIVETRO", "MIVETRO", "VALMELOR")
        甲方_tb.Text = PA19
        排序_tb.Text = PA20
        尾序_tb.Text = PA21
    End Sub

    Private Sub 確定_bt_Click(sender As Object, e As EventArgs) Handles 確定_bt.Click
        If 甲方_tb.Text = "" Or 排序_tb.Text = "" Or 尾序_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "合約編號不完整!!", "Nomor kontrak tidak lengkap!!"))
            Exit Sub
        End If
        Dim 新合約編號 As String = 公司_cb.Text & "-" & 甲方_tb.Text & " " & 排序_tb.Text & "-" & 尾序_tb.Text
        ' PA is the caller's list filter (合約執行進度.Set_清單 reads it again after this dialog): kept as found.
        Dim 原PA As String = PA
        PA = 新合約編號
        SQL_業務系統管理.SQL_合約查詢()
        Dim 已有 As Boolean = dr.Read
        conn.Close()
        PA = 原PA
        If 已有 Then
            MsgBox(If(系統語言 = "繁體中文", "系統內已有相同單號!!", "Nomor yang sama sudah ada di sistem!!"))
            Exit Sub
        End If
        PA17 = 原合約編號_tb.Text
        PA18 = 新合約編號
        PA19 = 甲方_tb.Text
        PA20 = 排序_tb.Text
        PA21 = 尾序_tb.Text
        SQL_業務系統管理.SQL_合約編號修改()
        MsgBox(If(系統語言 = "繁體中文", "合約編號修改完成!!", "Nomor kontrak diubah!!"))
        Me.Close()
    End Sub

    Private Sub 取消_bt_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click
        Me.Close()
    End Sub

End Class
