Imports HX_VALMELOR_ERP_SYS

''' <summary>
''' Sign-in at LoginForm1 against the SQL Server stand-in, as a user does it: region, account, password, 登入.
''' </summary>
<Collection("UI")>
Public Class LoginTests
    ''' <summary>
    ''' The constructor calls 測試環境.啟動 before each test, so every test in this class starts after
    ''' that routine has run.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' Returns the My.Forms default instance. Every use on this thread gets the same LoginForm1
    ''' object until it is disposed, so all steps drive one window.
    ''' </summary>
    Private Shared ReadOnly Property 登入 As LoginForm1
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.LoginForm1
        End Get
    End Property

    ''' <summary>
    ''' Reading this property creates the main window's default instance if none exists. Code that
    ''' only needs to check for a main window reads the m_ field instead.
    ''' </summary>
    Private Shared ReadOnly Property 主視窗 As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.HX_VALMELOR_ERP_SYS
        End Get
    End Property

    ''' <summary>Types the account and password and presses 登入; returns the message shown, if any.</summary>
    Friend Shared Function 登入為(ByVal 帳號 As String, ByVal 密碼 As String) As String
        登入.Show()
        處理訊息(100)
        登入.帳號_tb.Text = 帳號
        登入.密碼_tb.Text = 密碼
        ' The click runs inside 取訊息, so any MsgBox raised during sign-in is answered OK and its
        ' text is returned. Nothing means no box appeared, which the tests treat as a sign-in that
        ' passed.
        Return 取訊息(Sub() 登入.登入_bt.PerformClick())
    End Function

    Friend Shared Sub 登出()
        ' Checks m_HX_VALMELOR_ERP_SYS rather than 主視窗, because reading 主視窗 would create a main
        ' window only to close it.
        If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_HX_VALMELOR_ERP_SYS IsNot Nothing Then 主視窗.Close()
        處理訊息(100)
    End Sub

    <Fact>
    Public Sub 未綁定電腦被拒_綁定後管理員登入見主視窗()
        UiThread.Run(Sub()
                         測試環境.綁定本機(False)
                         ' While the computer is unbound, the sign-in must stop with a message
                         ' containing 未綁定 and leave no main window behind.
                         Dim 訊息 = 登入為("admin", "admin123")
                         Assert.Contains("未綁定", 訊息)
                         Assert.Null(Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_HX_VALMELOR_ERP_SYS)
                         測試環境.綁定本機(True)
                         Try
                             ' After binding, the same account must sign in without any message
                             ' box. The Finally always closes the main window so later tests start
                             ' signed out.
                             Assert.Null(登入為("admin", "admin123"))
                             處理訊息()
                             Assert.True(主視窗.Visible)
                             Assert.False(登入.Visible)
                             ' The admin name and the two admin menus show that the main window
                             ' was set up for this account's rights.
                             Assert.Equal("系統管理員", 全域變數.gUserName)
                             Assert.True(主視窗.資料庫系統管理_tsm.Available)
                             Assert.True(主視窗.採購系統管理_tsm.Available)
                         Finally
                             登出()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 錯誤密碼_空帳號_未知卡號與舊版本被拒()
        UiThread.Run(Sub()
                         測試環境.綁定本機(True)
                         Assert.Contains("密碼錯誤", 登入為("admin", "wrong"))
                         Assert.Contains("請輸入帳號", 登入為("", ""))
                         Assert.Contains("查無此帳號", 登入為("99999999", ""))
                         測試環境.管理員執行("MIVETRO-GPS-ERP-SYS", "UPDATE 版本號管理 SET 系統認證版本號 = N'9.9.9.9'")
                         Try
                             Assert.Contains("版本過舊", 登入為("admin", "admin123"))
                         Finally
                             測試環境.管理員執行("MIVETRO-GPS-ERP-SYS", "UPDATE 版本號管理 SET 系統認證版本號 = N'1.0.0.0'")
                         End Try
                         ' None of the four rejected attempts may have created the main window.
                         Assert.Null(Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_HX_VALMELOR_ERP_SYS)
                     End Sub)
    End Sub

    <Fact>
    Public Sub 刷卡登入且只見其權限的選單()
        UiThread.Run(Sub()
                         測試環境.綁定本機(True)
                         測試環境.管理員執行("MIVETRO-GPS-ERP-SYS", "DELETE FROM 使用者權限管理表 WHERE 帳號 = N'buyer'")
                         測試環境.管理員執行("MIVETRO-GPS-ERP-SYS", "INSERT INTO 使用者權限管理表 (帳號, 密碼, 姓名, 部門, 職稱, 級別, ID卡號, CC06, CC33) VALUES (N'buyer', N'b1', N'採購員', N'採購部', N'專員', N'08', N'0012345678', 1, 1)")
                         Try
                             ' The card number typed into the account box with an empty password
                             ' signs in buyer. That row grants only CC06 and CC33, so one purchase
                             ' menu and 請購單申請 are available while 採購單編輯 and the database menu are
                             ' not.
                             Assert.Null(登入為("0012345678", ""))
                             處理訊息()
                             Assert.Equal("採購員", 全域變數.gUserName)
                             Assert.True(主視窗.採購系統管理_tsm.Available)
                             Assert.True(主視窗.請購單申請_tsm.Available)
                             Assert.False(主視窗.採購單編輯_tsm.Available)
                             Assert.False(主視窗.資料庫系統管理_tsm.Available)
                         Finally
                             登出()
                         End Try
                     End Sub)
    End Sub
End Class
