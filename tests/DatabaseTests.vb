Imports System.IO
Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' The program's own SQL_Module and SQL routines against the SQL Server stand-in, and HabitData through the Jet stand-in.
''' </summary>
<Collection("UI")>
Public Class DatabaseTests
    Public Sub New()
        測試環境.啟動()
    End Sub

    Private Function 查表(ByVal 指令 As String) As DataTable
        ConnOpen()
        SQL1 = 指令
        CmdSet_For_DGV()
        Dim ds As New DataSet
        da.Fill(ds)
        conn.Close()
        Return ds.Tables(0)
    End Function

    <Fact>
    Public Sub 讀寫經由ConnOpen與CmdSet()
        ConnOpen()
        SQL1 = "INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'T901', N'繁體中文', N'測試_bt', N'測試內容')"
        CmdSet_For_dr()
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT 內容 FROM 系統介面語言 WHERE 編碼 = N'T901'"
        CmdSet_For_dr()
        Assert.True(dr.Read())
        Assert.Equal("測試內容", dr("內容"))
        conn.Close()
        Dim 表 = 查表("SELECT 密碼重設天數, 圖片伺服器上限 FROM 系統預設值")
        Assert.Equal(1, 表.Rows.Count)
        Assert.IsType(Of Integer)(表.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub 參數化指令傳值()
        ConnOpen()
        SQL1 = "SELECT 姓名, 級別 FROM 使用者權限管理表 WHERE 帳號 = @帳號"
        SQL參數("@帳號", "admin")
        CmdSet_For_dr()
        Assert.True(dr.Read())
        Assert.Equal("00", dr("級別"))
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE 帳號 = @帳號"
        SQL參數("@帳號", "admin' OR '1'='1")
        CmdSet_For_dr()
        Assert.False(dr.Read())
        conn.Close()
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

    <Fact>
    Public Sub 轉譯TSQL語法()
        ' TOP, N'' and a three-part name into another catalog
        Dim 表 = 查表("SELECT TOP 1 系統認證版本號 FROM [MIVETRO-GPS-ERP-SYS].dbo.版本號管理")
        Assert.Equal("1.0.0.0", 表.Rows(0)(0))
        ' DELETE without FROM
        ConnOpen()
        SQL1 = "INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'T902', N'English', N'X', N'Y')"
        CmdSet_For_dr()
        conn.Close()
        ConnOpen()
        SQL1 = "DELETE 系統介面語言 WHERE 編碼 = N'T902'"
        CmdSet_For_dr()
        conn.Close()
        Assert.Equal(0, 查表("SELECT 編碼 FROM 系統介面語言 WHERE 編碼 LIKE N'T902'").Rows.Count)
        ' OPENROWSET(BULK ...) reads a file of this machine
        Dim 檔案 = Path.Combine(測試環境.資料目錄, "blank.bin")
        File.WriteAllBytes(檔案, New Byte() {1, 2, 3, 4})
        ConnOpen()
        SQL1 = "INSERT INTO HX空白圖片 (選擇) SELECT BULKCOLUMN FROM OPENROWSET(BULK N'" & 檔案 & "', SINGLE_BLOB) AS x"
        CmdSet_For_dr()
        conn.Close()
        Dim 圖 = 查表("SELECT 選擇 FROM HX空白圖片")
        Assert.Equal(New Byte() {1, 2, 3, 4}, CType(圖.Rows(圖.Rows.Count - 1)(0), Byte()))
    End Sub
End Class
