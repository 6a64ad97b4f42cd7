-- Schema of catalog MIVETRO-VALMELOR-MSN (SQL Server). The SQL Server stand-in (stubs/SqlServer) creates the catalog
-- from this script the first time it is opened.

CREATE TABLE [會議決議執行人] (
    [會議編號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [執行人] nvarchar(100) NULL
)
GO
CREATE TABLE [會議記錄控制表] (
    [會議編號] nvarchar(100) NULL,
    [時間] nvarchar(100) NULL,
    [地點] nvarchar(100) NULL,
    [會議項目] nvarchar(max) NULL,
    [細項說明] nvarchar(max) NULL,
    [執行時間] nvarchar(100) NULL,
    [執行情況] nvarchar(max) NULL,
    [預計完成] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [已完成] bit NULL DEFAULT 0,
    [長期執行] bit NULL DEFAULT 0,
    [圖片庫] nvarchar(100) NULL
)
GO
CREATE TABLE [系統教學說明] (
    [主項] nvarchar(100) NULL,
    [主項目] nvarchar(100) NULL,
    [語言] nvarchar(100) NULL,
    [子項] nvarchar(100) NULL,
    [細項] nvarchar(100) NULL,
    [標題] nvarchar(100) NULL,
    [說明] nvarchar(max) NULL,
    [影片] nvarchar(100) NULL,
    [子項目] nvarchar(100) NULL
)
GO
CREATE TABLE [部門聯絡函] (
    [聯絡函單號] nvarchar(100) NULL,
    [申請部門] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [申請日期] nvarchar(100) NULL,
    [聯絡部門] nvarchar(100) NULL,
    [聯絡人] nvarchar(100) NULL,
    [主題] nvarchar(100) NULL,
    [圖片庫] nvarchar(100) NULL,
    [聯絡事項] nvarchar(max) NULL,
    [擬辦] nvarchar(max) NULL,
    [建議] nvarchar(max) NULL,
    [審核人] nvarchar(100) NULL,
    [審核日期] nvarchar(100) NULL,
    [申請核准] nvarchar(100) NULL,
    [核准日期] nvarchar(100) NULL,
    [接收核准] nvarchar(100) NULL,
    [接收日期] nvarchar(100) NULL,
    [已作業] bit NULL DEFAULT 0,
    [已驗收] bit NULL DEFAULT 0,
    [長期執行] bit NULL DEFAULT 0,
    [執行部門] nvarchar(100) NULL,
    [執行人] nvarchar(100) NULL
)
GO
