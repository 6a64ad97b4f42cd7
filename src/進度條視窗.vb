''' <summary>
''' Resets the progress bar and label to zero of 資料數, keeping the maximum at least one.
''' </summary>
Public Class 進度條視窗

    Private Sub 進度條視窗_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        最終數 = 0
        進度_pb.Minimum = 0
        進度_pb.Maximum = Math.Max(1, 資料數)
        進度_pb.Value = 0
        進度_lb.Text = "0 / " & 資料數
    End Sub

End Class
