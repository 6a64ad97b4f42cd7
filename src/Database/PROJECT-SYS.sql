-- Schema of catalog PROJECT-SYS (SQL Server). The SQL Server stand-in (stubs/SqlServer) creates the catalog
-- from this script the first time it is opened.

CREATE TABLE [公式-低壓絕緣電線最高容許溫度表] (
    [絕緣電線種類] nvarchar(100) NULL,
    [絕緣物容許溫度] nvarchar(100) NULL
)
GO
CREATE TABLE [公式-安培容量表] (
    [線別] nvarchar(100) NULL,
    [公稱截面積] nvarchar(100) NULL,
    [根數/直徑] nvarchar(100) NULL,
    [安培容量] nvarchar(100) NULL,
    [配線] nvarchar(100) NULL,
    [絕緣物溫度] nvarchar(100) NULL,
    [導線管內導線數] nvarchar(100) NULL,
    [排序] nvarchar(100) NULL
)
GO
CREATE TABLE [公式-絕緣物周溫超標修正係數] (
    [60℃] nvarchar(100) NULL,
    [75℃] nvarchar(100) NULL,
    [80℃] nvarchar(100) NULL,
    [90℃] nvarchar(100) NULL,
    [周圍溫度] nvarchar(100) NULL
)
GO
CREATE TABLE [公式-電纜安培容量表] (
    [材質] nvarchar(100) NULL,
    [施工] nvarchar(100) NULL,
    [管路數/心數] nvarchar(100) NULL,
    [公稱截面積] nvarchar(100) NULL,
    [額定電壓] nvarchar(100) NULL,
    [安培容量] nvarchar(100) NULL
)
GO
CREATE TABLE [公式-高壓電纜安培容量修正係數] (
    [周圍溫度] nvarchar(100) NULL,
    [地下敷設] nvarchar(100) NULL,
    [暗渠空架] nvarchar(100) NULL
)
GO
CREATE TABLE [合約文檔控制表] (
    [合約號] nvarchar(100) NULL,
    [文件號] nvarchar(100) NULL,
    [版次] nvarchar(100) NULL,
    [文檔類型] nvarchar(100) NULL,
    [檔案名稱] nvarchar(100) NULL,
    [副檔名] nvarchar(100) NULL,
    [上傳日期] nvarchar(100) NULL,
    [上傳人員] nvarchar(100) NULL,
    [圖庫] nvarchar(100) NULL
)
GO
CREATE TABLE [合約文檔操作紀錄] (
    [合約號] nvarchar(100) NULL,
    [文件號] nvarchar(100) NULL,
    [版次] nvarchar(100) NULL,
    [人員] nvarchar(100) NULL,
    [動作] nvarchar(100) NULL,
    [時間] nvarchar(100) NULL
)
GO
CREATE TABLE [合約文檔說明] (
    [合約號] nvarchar(100) NULL,
    [文件號] nvarchar(100) NULL,
    [語言] nvarchar(100) NULL,
    [文檔說明] nvarchar(max) NULL
)
GO
CREATE TABLE [工程人員統計表] (
    [合約編號] nvarchar(100) NULL,
    [流水號] nvarchar(100) NULL,
    [進度流水號] nvarchar(100) NULL,
    [年] nvarchar(100) NULL,
    [月] nvarchar(100) NULL,
    [日] nvarchar(100) NULL,
    [周] nvarchar(100) NULL,
    [人員] int NULL,
    [案件主管] nvarchar(100) NULL
)
GO
CREATE TABLE [工程圖片資料庫管理] (
    [工程圖片資料庫] nvarchar(100) NULL,
    [是否可用] bit NULL DEFAULT 0
)
GO
CREATE TABLE [工程文件資料庫管理] (
    [工程文件資料庫] nvarchar(100) NULL,
    [是否可用] bit NULL DEFAULT 0
)
GO
CREATE TABLE [工程日報控制表] (
    [流水號] nvarchar(100) NULL,
    [上午開工] nvarchar(100) NULL,
    [下午開工] nvarchar(100) NULL,
    [上午天氣] nvarchar(100) NULL,
    [下午天氣] nvarchar(100) NULL,
    [工程日期] nvarchar(100) NULL,
    [工地主管] nvarchar(100) NULL
)
GO
CREATE TABLE [工程日報項目表] (
    [流水號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [工地] nvarchar(100) NULL,
    [排序] nvarchar(100) NULL,
    [項目] nvarchar(100) NULL,
    [開始日期] nvarchar(100) NULL,
    [結束日期] nvarchar(100) NULL,
    [工地主管] nvarchar(100) NULL
)
GO
CREATE TABLE [工程責任表] (
    [合約編號] nvarchar(100) NULL,
    [流水號] nvarchar(100) NULL,
    [工程名稱_中] nvarchar(100) NULL,
    [工程名稱_英] nvarchar(100) NULL,
    [項目負責] nvarchar(100) NULL,
    [開始日期] nvarchar(100) NULL,
    [結束日期] nvarchar(100) NULL,
    [間距] nvarchar(100) NULL,
    [人員帳號] nvarchar(100) NULL,
    [人員職稱] nvarchar(100) NULL
)
GO
CREATE TABLE [工程進度_天氣] (
    [編碼] nvarchar(100) NULL,
    [天氣] nvarchar(100) NULL,
    [語言] nvarchar(100) NULL
)
GO
CREATE TABLE [工程進度_時間] (
    [上下午] nvarchar(100) NULL,
    [時段] nvarchar(100) NULL
)
GO
CREATE TABLE [工程進度明細表] (
    [工作說明] nvarchar(max) NULL,
    [建檔] nvarchar(100) NULL,
    [圖片庫] nvarchar(100) NULL,
    [進度流水號] nvarchar(100) NULL,
    [工程日期] nvarchar(100) NULL
)
GO
CREATE TABLE [工程進度表] (
    [合約編號] nvarchar(100) NULL,
    [流水號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [乙方] nvarchar(100) NULL,
    [甲方] nvarchar(100) NULL,
    [立約號] nvarchar(100) NULL,
    [序號] nvarchar(100) NULL,
    [排序] nvarchar(100) NULL,
    [項目] nvarchar(100) NULL,
    [預計開始] nvarchar(100) NULL,
    [預計天數] int NULL,
    [預計結束] nvarchar(100) NULL,
    [紅] bit NULL DEFAULT 0,
    [黃] bit NULL DEFAULT 0,
    [綠] bit NULL DEFAULT 0,
    [藍] bit NULL DEFAULT 0,
    [紫] bit NULL DEFAULT 0,
    [專案結束] bit NULL DEFAULT 0
)
GO

-- Seed rows for a first start.
INSERT INTO 工程圖片資料庫管理 (工程圖片資料庫, 是否可用) VALUES (N'MIVETRO-IMAGE-01', 0)
INSERT INTO 工程文件資料庫管理 (工程文件資料庫, 是否可用) VALUES (N'MIVETRO-IMAGE-01', 0)
GO
