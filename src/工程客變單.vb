' Child window of the main ERP form that opens maximized and scrollable, reopens the virtual
' desktop when closed, and treats mouse movement or key presses on it as user activity, resetting
' the shared idle counter.
Imports System.Data.SqlClient
Public Class 工程客變單


    Private Sub 工程客變單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized   '全螢幕顯示
        Me.AutoScroll = True
    End Sub

    Private Sub 工程客變單_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    Private Sub 工程客變單_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub

    '*****************************閒置控制，閒置時間歸零****************************

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Turning Timer1 off and back on restarts its interval, so idle time is counted again from
        ' this input.
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
End Class
