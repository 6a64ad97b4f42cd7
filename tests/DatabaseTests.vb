Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' The local defaults in HabitData (through the Jet stand-in), read and written by the program's own routines.
''' </summary>
<Collection("UI")>
Public Class DatabaseTests
    Public Sub New()
        測試環境.啟動()
    End Sub

    <Fact>
    Public Sub 本機預設值建檔後查詢()
        全域變數.電腦識別碼 = "TEST-PC-" & Guid.NewGuid().ToString("N")
        SQL_電腦預設值查詢()
        Assert.False(Acdr.Read())
        Access1.Close()
        SQL_電腦預設值建檔()
        Access1.Close()
        SQL_電腦預設值查詢()
        Assert.True(Acdr.Read())
        Assert.Equal("繁體中文", Acdr("系統語言"))
        Access1.Close()
    End Sub
End Class
