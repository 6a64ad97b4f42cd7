' Gives the approval form's context-menu items the same behaviour as its buttons by forwarding
' clicks to them, so each action keeps a single handler. It also opens the material picture in a
' modal enlarged view and rebuilds the lists on refresh or checkbox clicks.
Partial Public Class 請購單核准
    Inherits Form

    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 物料圖_pb As PictureBox
    Friend WithEvents 刪除請購單上點選資料_bt As Button

    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click
        ' With no picture loaded, clicking does nothing; otherwise the image is put in the shared
        ' global before the modal dialog opens.
        If IsNothing(物料圖_pb.Image) = False Then
            全域變數.圖片傳遞 = 物料圖_pb.Image
            My.Forms.圖片放大視窗.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so setting Checked in code does not rebuild the
    ''' list.
    ''' </summary>
    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If
        Set_請購單清單()
    End Sub

    Private Sub 重新整理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        ' Reloads lists 1 and 3 only.
        Set_清單1()
        Set_清單3()
    End Sub

    ''' <summary>
    ''' PerformClick raises Click only when the button can be selected, so a disabled or hidden
    ''' button also blocks its menu item.
    ''' </summary>
    Private Sub 請購單核准SetujuiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 請購單核准_tsm.Click
        請購單核准_bt.PerformClick()
    End Sub

    Private Sub 請購單作廢BatalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 請購單作廢_tsm.Click
        請購單作廢_bt.PerformClick()
    End Sub

    Private Sub 刪除請購單上點選資料ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_tsm.Click
        刪除請購單上點選資料_bt.PerformClick()
    End Sub

    Private Sub 存檔SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 存檔_tsm.Click
        存檔_bt.PerformClick()
    End Sub
End Class
