Imports System.Data.OleDb

Partial Public Class 系統使用者管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of the CheckedChanged handlers below has a Handles clause. Each one runs only if it is
    ''' attached with AddHandler. Because every body is empty, attaching or detaching one changes
    ''' nothing when its box is ticked.
    ''' </summary>
    Private Sub CheckBox97_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox96_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox95_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox94_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox93_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox92_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox91_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox90_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox83_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox82_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox81_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox80_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox77_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox76_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox63_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox62_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox61_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox60_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox59_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox58_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox57_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox56_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox55_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox54_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox53_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox52_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox51_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox50_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox49_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox48_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox47_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox46_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox86_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox85_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox79_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox78_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox75_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox74_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox71_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
