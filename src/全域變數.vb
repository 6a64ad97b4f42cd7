''' <summary>
''' Globals shared by all screens: the signed-in session, UI/language state and the scratch values
''' (PA.., BL.., NU.., DTP..) that screens hand to the SQL routines.
''' </summary>
Public Module 全域變數
    ' Session / sign-in
    Public gUserName As String = ""
    Public 登入人級別 As String = ""
    Public 登入人部門 As String = ""
    Public 登入人IP As String = ""
    Public 登入權限 As String = ""
    Public CC(128) As Boolean
    Public 權限數量 As Integer = 128
    Public g_conn_type As String = ""
    Public 版本 As String = GetType(全域變數).Assembly.GetName().Version.ToString()  ' program version (My Project/AssemblyInfo.vb)
    Public 電腦識別碼 As String = ""
    Public 判斷重登, 重登確認, 主頁開啟 As Boolean
    Public timeNow, timeNow2, timeExit, timeExit2 As Integer
    Public 密碼時限 As String = ""
    Public 行政採購簽核級別基數, 建築採購簽核級別基數, 工程圖庫限制 As Decimal
    Public 比例1, 比例2, 比例3 As Decimal

    ' UI / language
    Public 系統語言 As String = "繁體中文"
    Public 介面 As String = ""
    Public 低網速模式 As Boolean
    Public 低網 As String = ""
    Public 表頭(187) As String
    Public H(907) As Boolean
    Public 幣別 As String = ""
    Public 圖片庫 As String = ""
    Public 圖片傳遞 As Image
    Public 翻譯 As String = ""
    Public 系統分區控制 As Boolean
    Public 倉儲倉級1, 倉儲倉級2, 倉儲倉級3, 倉儲倉級4, 倉儲倉級5, 倉儲倉級6, 倉儲倉級7, 倉儲倉級8, 倉儲倉級9 As String
    Public 零用金選擇 As Boolean
    Public 資料數, 最終數, 分母 As Integer
    Public 分段1, 分段2, 分段3, 分段4 As Double
    Public 進度條後墜 As String = ""
    Public 計算機調 As String = ""
    Public 清單列表 As String = ""

    ' FTP
    Public Target, Target1 As String
    Public FTP帳號, FTP密碼, FTP物理位置 As String
    Public AA(4) As String

    ' Scratch parameters (cleared by the main window's 重置())
    Public PA, PA1, PA2, PA3, PA4, PA5, PA6, PA7, PA8, PA9, PA10 As String
    Public PA11, PA12, PA13, PA14, PA15, PA16, PA17, PA18, PA19, PA20 As String
    Public PA21, PA22, PA23, PA24, PA25, PA26, PA27, PA28, PA29, PA30 As String
    Public PA31, PA32, PA33, PA34, PA35, PA36, PA37, PA38, PA39, PA40 As String
    Public PA41, PA42, PA43, PA44, PA45, PA46, PA47 As String
    Public BL, BL1, BL2, BL3, BL4, BL5, BL6, BL7, BL8, BL9 As Boolean
    Public BBL1, BBL2, BBL3, BBL4, BBL5, BBL6 As String
    Public NU1, NU2, NU3, NU4, NU5 As Double
    Public DTP, DTP1, DTP2, DTP3 As String
    Public AAA1, AAA2, AAA3, AAA4, AAA5, AAA6, AAA7, AAA8 As String
    Public 列印用SQL, 列印用SQL2, PPAA As String
    Public NUM1 As Integer
End Module
