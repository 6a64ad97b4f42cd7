-- Schema of catalog MIVETRO-IMAGE-01 (SQL Server). The SQL Server stand-in (stubs/SqlServer) creates the catalog
-- from this script the first time it is opened.

CREATE TABLE [合約文檔] (
    [合約號] nvarchar(100) NULL,
    [文件號] nvarchar(100) NULL,
    [版次] nvarchar(100) NULL,
    [文檔] varbinary(max) NULL
)
GO
CREATE TABLE [合約簽回文件] (
    [合約編號] nvarchar(100) NULL,
    [文件號] nvarchar(100) NULL,
    [圖片] varbinary(max) NULL,
    [階段] nvarchar(100) NULL
)
GO
CREATE TABLE [工程日報圖庫] (
    [文件號] nvarchar(100) NULL,
    [圖片號] nvarchar(100) NULL,
    [圖片] varbinary(max) NULL,
    [工作內容] nvarchar(max) NULL
)
GO
CREATE TABLE [會議記錄圖片] (
    [會議編號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [圖片] varbinary(max) NULL
)
GO
CREATE TABLE [聯絡函圖片] (
    [聯絡單號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [圖片] varbinary(max) NULL
)
GO
