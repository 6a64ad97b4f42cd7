Partial Module SQL_登入與主程式
    ''' <summary>
    ''' Password, name and department of one account, for the sign-in.
    ''' </summary>
    Friend Sub SQL_使用者登入資料(ByVal 帳號 As String)
        ConnOpen()
        SQL1 = "SELECT 密碼, 姓名, 部門 FROM 使用者權限管理表 WHERE (帳號 = @帳號)"
        SQL參數("@帳號", 帳號)
        CmdSet_For_dr()
    End Sub

    ''' <summary>Department of the user 姓名, for the main window's user switch.</summary>
    Friend Sub SQL_使用者部門_主畫面(ByVal 姓名 As String)
        ConnOpen()
        SQL1 = "SELECT 部門 FROM 使用者權限管理表 WHERE (姓名 = @姓名)"
        SQL參數("@姓名", 姓名)
        CmdSet_For_dr()
    End Sub
End Module
