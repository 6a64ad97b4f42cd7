''' <summary>
''' Shown by the main window when the idle time is reached. 重新登入 sets 重登確認 so the main window
''' returns to LoginForm1; 繼續使用 (or closing the box) leaves it False and the idle count restarts.
''' </summary>
Public Class 系統登出

    Private Sub 系統登出_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If 系統語言 <> "繁體中文" Then
            訊息_lb.Text = "Waktu idle sistem telah habis, silakan masuk kembali."
            重新登入_bt.Text = "Masuk kembali"
            繼續使用_bt.Text = "Lanjutkan"
        End If
    End Sub

    Private Sub 重新登入_bt_Click(sender As Object, e As EventArgs) Handles 重新登入_bt.Click
        重登確認 = True
        Me.Close()
    End Sub

    Private Sub 繼續使用_bt_Click(sender As Object, e As EventArgs) Handles 繼續使用_bt.Click
        重登確認 = False
        Me.Close()
    End Sub
End Class
