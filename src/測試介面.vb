''' <summary>
''' Shows a YouTube video in WB1 by building an iframe page from the URL box's segment after the
''' first "=", rebuilding it on button click and on resize.
''' </summary>
Public Class 測試介面
    Private Sub 播放YT()
        ' 組合 HTML 和 Iframe
        Dim html As String = "<html><head>"
        html += "<meta content='IE=Edge' http-equiv='X-UA-Compatible'/>"
        ' String.Format fills {0} with the video key, and the frame is 25 pixels smaller than WB1
        ' in each direction.
        html += "<iframe id='video' src= 'https://www.youtube.com/embed/{0}' width='" & WB1.Width - 25 & "' height='" & WB1.Height - 25 & "' frameborder='1' allowfullscreen></iframe>"
        html += "</body></html>"
        '將網址關鍵字傳入 HTML中
        WB1.DocumentText = String.Format(html, YT網址_tb.Text.Split("=")(1))
    End Sub

    Private Sub 測試介面_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 測試介面_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Label2.Text = Format(Today, "yyyy/MM/dd") & " - " & Format(TimeOfDay, "HH:mm:ss")
    End Sub

    Private Sub 測試介面_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Without an "=" the Split would have no index 1, so resizing skips playback.
        If YT網址_tb.Text.Contains("=") Then Call 播放YT()
    End Sub

    Private Sub 執行_bt_Click_1(sender As Object, e As EventArgs) Handles 執行_bt.Click
        Call 播放YT()
    End Sub
End Class
