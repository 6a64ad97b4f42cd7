Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>The operating-cost reports and exchange-rate screen, opened from the main window's menu.</summary>
<Collection("UI")>
Public Class 財務Tests
    Public Sub New()
        測試環境.啟動()
    End Sub

    <Fact>
    Public Sub 開啟各財務畫面()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         For Each 項 In {主.營運收支決算表_tsm, 主.營運收支單一覽表_tsm, 主.匯率管理_tsm}
                             Dim 訊息 = 取訊息(Sub() 項.PerformClick())
                             處理訊息()
                             Assert.Null(訊息)
                         Next
                         For Each f As Form In 主.MdiChildren
                             f.Close()
                         Next
                     End Sub)
    End Sub
End Class
