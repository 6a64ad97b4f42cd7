''' <summary>
''' The program starts at LoginForm1: its window shows the server region, the account and the password box.
''' </summary>
<Collection("UI")>
Public Class LoginFormTests
    <Fact>
    Public Sub 登入視窗顯示伺服器區域帳號與密碼()
        UiThread.Run(Sub()
                         Dim 登入 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.LoginForm1
                         登入.Show()
                         處理訊息()
                         Assert.True(登入.Visible)
                         Assert.True(登入.伺服器區域_cb.Items.Count > 0)
                         Assert.True(登入.帳號_tb.Visible)
                         Assert.True(登入.密碼_tb.UseSystemPasswordChar OrElse 登入.密碼_tb.PasswordChar <> Nothing)
                         登入.Hide()
                     End Sub)
    End Sub
End Class
