-- Schema of catalog MIVETRO-GPS-ERP-SYS (SQL Server). The SQL Server stand-in (stubs/SqlServer) creates the catalog
-- from this script the first time it is opened.

CREATE TABLE [BOM表控制] (
    [流水號] nvarchar(100) NULL,
    [項目] nvarchar(100) NULL
)
GO
CREATE TABLE [BOM表明細] (
    [流水號] nvarchar(100) NULL,
    [料號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [項目] nvarchar(100) NULL,
    [單位] nvarchar(100) NULL,
    [數量] float NULL,
    [控制流水號] nvarchar(100) NULL
)
GO
CREATE TABLE [FTP資料夾管理] (
    [資料夾名稱] nvarchar(100) NULL,
    [指定頁面] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [指定] int NULL
)
GO
CREATE TABLE [FTP資料庫管理] (
    [地區] nvarchar(100) NULL,
    [FTP地址] nvarchar(max) NULL,
    [FTP帳號] nvarchar(100) NULL,
    [FTP密碼] nvarchar(100) NULL,
    [FTP物理位置] nvarchar(100) NULL
)
GO
CREATE TABLE [HX主管簽名檔管理] (
    [簽名檔圖片] varbinary(max) NULL,
    [圖片流水號] nvarchar(100) NULL,
    [簽名檔人名] nvarchar(100) NULL
)
GO
CREATE TABLE [HX空白圖片] (
    [選擇] varbinary(max) NULL
)
GO
CREATE TABLE [HX選擇按鈕] (
    [選擇] bit NULL DEFAULT 0,
    [對應] nvarchar(100) NULL
)
GO
CREATE TABLE [使用者權限管理表] (
    [帳號] nvarchar(50) NOT NULL PRIMARY KEY,
    [姓名] nvarchar(100) NULL,
    [級別] nvarchar(100) NULL,
    [ID卡號] nvarchar(100) NULL,
    [部門] nvarchar(100) NULL,
    [職稱] nvarchar(100) NULL,
    [密碼] nvarchar(100) NULL,
    [處別] nvarchar(100) NULL,
    [課別] nvarchar(100) NULL,
    [組別] nvarchar(100) NULL,
    [NAS密碼] nvarchar(100) NULL,
    [NAS帳號] nvarchar(100) NULL,
    [CC01] bit NULL DEFAULT 0,
    [CC02] bit NULL DEFAULT 0,
    [CC03] bit NULL DEFAULT 0,
    [CC04] bit NULL DEFAULT 0,
    [CC05] bit NULL DEFAULT 0,
    [CC06] bit NULL DEFAULT 0,
    [CC07] bit NULL DEFAULT 0,
    [CC08] bit NULL DEFAULT 0,
    [CC09] bit NULL DEFAULT 0,
    [CC10] bit NULL DEFAULT 0,
    [CC11] bit NULL DEFAULT 0,
    [CC12] bit NULL DEFAULT 0,
    [CC13] bit NULL DEFAULT 0,
    [CC14] bit NULL DEFAULT 0,
    [CC15] bit NULL DEFAULT 0,
    [CC16] bit NULL DEFAULT 0,
    [CC17] bit NULL DEFAULT 0,
    [CC18] bit NULL DEFAULT 0,
    [CC19] bit NULL DEFAULT 0,
    [CC20] bit NULL DEFAULT 0,
    [CC21] bit NULL DEFAULT 0,
    [CC22] bit NULL DEFAULT 0,
    [CC23] bit NULL DEFAULT 0,
    [CC24] bit NULL DEFAULT 0,
    [CC25] bit NULL DEFAULT 0,
    [CC26] bit NULL DEFAULT 0,
    [CC27] bit NULL DEFAULT 0,
    [CC28] bit NULL DEFAULT 0,
    [CC29] bit NULL DEFAULT 0,
    [CC30] bit NULL DEFAULT 0,
    [CC31] bit NULL DEFAULT 0,
    [CC32] bit NULL DEFAULT 0,
    [CC33] bit NULL DEFAULT 0,
    [CC34] bit NULL DEFAULT 0,
    [CC35] bit NULL DEFAULT 0,
    [CC36] bit NULL DEFAULT 0,
    [CC37] bit NULL DEFAULT 0,
    [CC38] bit NULL DEFAULT 0,
    [CC39] bit NULL DEFAULT 0,
    [CC40] bit NULL DEFAULT 0,
    [CC41] bit NULL DEFAULT 0,
    [CC42] bit NULL DEFAULT 0,
    [CC43] bit NULL DEFAULT 0,
    [CC44] bit NULL DEFAULT 0,
    [CC45] bit NULL DEFAULT 0,
    [CC46] bit NULL DEFAULT 0,
    [CC47] bit NULL DEFAULT 0,
    [CC48] bit NULL DEFAULT 0,
    [CC49] bit NULL DEFAULT 0,
    [CC50] bit NULL DEFAULT 0,
    [CC51] bit NULL DEFAULT 0,
    [CC52] bit NULL DEFAULT 0,
    [CC53] bit NULL DEFAULT 0,
    [CC54] bit NULL DEFAULT 0,
    [CC55] bit NULL DEFAULT 0,
    [CC56] bit NULL DEFAULT 0,
    [CC57] bit NULL DEFAULT 0,
    [CC58] bit NULL DEFAULT 0,
    [CC59] bit NULL DEFAULT 0,
    [CC60] bit NULL DEFAULT 0,
    [CC61] bit NULL DEFAULT 0,
    [CC62] bit NULL DEFAULT 0,
    [CC63] bit NULL DEFAULT 0,
    [CC64] bit NULL DEFAULT 0,
    [CC65] bit NULL DEFAULT 0,
    [CC66] bit NULL DEFAULT 0,
    [CC67] bit NULL DEFAULT 0,
    [CC68] bit NULL DEFAULT 0,
    [CC69] bit NULL DEFAULT 0,
    [CC70] bit NULL DEFAULT 0,
    [CC71] bit NULL DEFAULT 0,
    [CC72] bit NULL DEFAULT 0,
    [CC73] bit NULL DEFAULT 0,
    [CC74] bit NULL DEFAULT 0,
    [CC75] bit NULL DEFAULT 0,
    [CC76] bit NULL DEFAULT 0,
    [CC77] bit NULL DEFAULT 0,
    [CC78] bit NULL DEFAULT 0,
    [CC79] bit NULL DEFAULT 0,
    [CC80] bit NULL DEFAULT 0,
    [CC81] bit NULL DEFAULT 0,
    [CC82] bit NULL DEFAULT 0,
    [CC83] bit NULL DEFAULT 0,
    [CC84] bit NULL DEFAULT 0,
    [CC85] bit NULL DEFAULT 0,
    [CC86] bit NULL DEFAULT 0,
    [CC87] bit NULL DEFAULT 0,
    [CC88] bit NULL DEFAULT 0,
    [CC89] bit NULL DEFAULT 0,
    [CC90] bit NULL DEFAULT 0,
    [CC91] bit NULL DEFAULT 0,
    [CC92] bit NULL DEFAULT 0,
    [CC93] bit NULL DEFAULT 0,
    [CC94] bit NULL DEFAULT 0,
    [CC95] bit NULL DEFAULT 0,
    [CC96] bit NULL DEFAULT 0,
    [CC97] bit NULL DEFAULT 0,
    [CC98] bit NULL DEFAULT 0,
    [CC99] bit NULL DEFAULT 0,
    [CC100] bit NULL DEFAULT 0,
    [CC101] bit NULL DEFAULT 0,
    [CC102] bit NULL DEFAULT 0,
    [CC103] bit NULL DEFAULT 0,
    [CC104] bit NULL DEFAULT 0,
    [CC105] bit NULL DEFAULT 0,
    [CC106] bit NULL DEFAULT 0,
    [CC107] bit NULL DEFAULT 0,
    [CC108] bit NULL DEFAULT 0,
    [CC109] bit NULL DEFAULT 0,
    [CC110] bit NULL DEFAULT 0,
    [CC111] bit NULL DEFAULT 0,
    [CC112] bit NULL DEFAULT 0,
    [CC113] bit NULL DEFAULT 0,
    [CC114] bit NULL DEFAULT 0,
    [CC115] bit NULL DEFAULT 0,
    [CC116] bit NULL DEFAULT 0,
    [CC117] bit NULL DEFAULT 0,
    [CC118] bit NULL DEFAULT 0,
    [CC119] bit NULL DEFAULT 0,
    [CC120] bit NULL DEFAULT 0,
    [CC121] bit NULL DEFAULT 0,
    [CC122] bit NULL DEFAULT 0,
    [CC123] bit NULL DEFAULT 0,
    [CC124] bit NULL DEFAULT 0,
    [CC125] bit NULL DEFAULT 0,
    [CC126] bit NULL DEFAULT 0,
    [CC127] bit NULL DEFAULT 0,
    [CC128] bit NULL DEFAULT 0
)
GO
CREATE TABLE [供應商資料表] (
    [公司名] nvarchar(100) NULL,
    [供應商簡稱] nvarchar(100) NULL,
    [公司地址] nvarchar(max) NULL,
    [公司電話1] nvarchar(100) NULL,
    [聯繫人1郵箱] nvarchar(100) NULL,
    [供應商編碼] nvarchar(100) NULL,
    [公司傳真1] nvarchar(100) NULL
)
GO
CREATE TABLE [供應商類別管理] (
    [編碼] nvarchar(100) NULL,
    [類別] nvarchar(100) NULL,
    [語言] nvarchar(100) NULL
)
GO
CREATE TABLE [倉儲分區控制表] (
    [倉名] nvarchar(100) NULL,
    [倉級] nvarchar(100) NULL,
    [CXL] nvarchar(100) NULL,
    [倉名編號] nvarchar(100) NULL
)
GO
CREATE TABLE [倉儲明細執行單號] (
    [執行單號] nvarchar(100) NULL
)
GO
CREATE TABLE [倉儲明細表] (
    [執行單號] nvarchar(100) NULL,
    [資料流水號] nvarchar(100) NULL,
    [料號] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [審核人] nvarchar(100) NULL,
    [審核日期] nvarchar(100) NULL,
    [倉級] nvarchar(100) NULL,
    [使用位置] nvarchar(100) NULL,
    [入庫] float NULL,
    [出庫] float NULL,
    [倉名編號] nvarchar(100) NULL,
    [狀態] nvarchar(100) NULL,
    [倉庫作業] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [申請日期] nvarchar(100) NULL,
    [作業日期] nvarchar(100) NULL
)
GO
CREATE TABLE [匯率管理表] (
    [年] nvarchar(100) NULL,
    [月] nvarchar(100) NULL,
    [買進匯率] float NULL,
    [賣出匯率] float NULL,
    [中心匯率] float NULL,
    [美金匯率] float NULL,
    [印尼盾匯率] float NULL
)
GO
CREATE TABLE [合約報價係數] (
    [流水號] nvarchar(100) NULL,
    [合約號碼] nvarchar(100) NULL,
    [項目] nvarchar(100) NULL,
    [單位] nvarchar(100) NULL,
    [係數] float NULL
)
GO
CREATE TABLE [合約報價明細表] (
    [合約編號] nvarchar(100) NULL,
    [流水號] nvarchar(100) NULL,
    [料號] nvarchar(100) NULL,
    [排序] nvarchar(100) NULL,
    [ITEM] nvarchar(100) NULL,
    [DESCRIPTION] nvarchar(max) NULL,
    [UNIT] nvarchar(100) NULL,
    [QTY] float NULL,
    [實際數量] float NULL,
    [REMARKS] nvarchar(max) NULL,
    [UNIT PRICE] float NULL,
    [AMOUNT] float NULL,
    [工資成本單價] float NULL,
    [工資報價單價] float NULL,
    [材料成本單價] float NULL,
    [材料報價單價] float NULL,
    [材料係數] nvarchar(100) NULL,
    [不計] bit NULL DEFAULT 0,
    [D1] bit NULL DEFAULT 0,
    [D2] bit NULL DEFAULT 0,
    [D3] bit NULL DEFAULT 0,
    [D4] bit NULL DEFAULT 0,
    [D5] bit NULL DEFAULT 0,
    [D6] bit NULL DEFAULT 0,
    [D7] bit NULL DEFAULT 0,
    [D8] bit NULL DEFAULT 0,
    [預設] bit NULL DEFAULT 0
)
GO
CREATE TABLE [合約報價總表] (
    [合約編號] nvarchar(100) NULL,
    [流水號] nvarchar(100) NULL,
    [排序] nvarchar(100) NULL,
    [ITEM] nvarchar(100) NULL,
    [DESCRIPTION] nvarchar(max) NULL,
    [UNIT] nvarchar(100) NULL,
    [QTY] float NULL,
    [UNIT PRICE] float NULL,
    [AMOUNT] float NULL,
    [REMARKS] nvarchar(max) NULL,
    [明細連動] nvarchar(100) NULL
)
GO
CREATE TABLE [合約控制表] (
    [合約編號] nvarchar(100) NULL,
    [工程名稱_中] nvarchar(100) NULL,
    [工程名稱_英] nvarchar(100) NULL,
    [工程主管] nvarchar(100) NULL,
    [合約停止] bit NULL DEFAULT 0,
    [預付款] float NULL,
    [到貨款] float NULL,
    [施工款] float NULL,
    [驗收款] float NULL,
    [保留款] float NULL,
    [驗收結果] bit NULL DEFAULT 0,
    [報價放行] bit NULL DEFAULT 0,
    [保固簽回] bit NULL DEFAULT 0,
    [驗收簽回] bit NULL DEFAULT 0,
    [合約簽回] bit NULL DEFAULT 0,
    [報價簽回] bit NULL DEFAULT 0,
    [利潤比1] float NULL,
    [約號甲方] nvarchar(100) NULL,
    [約號排序] nvarchar(100) NULL,
    [約號尾序] nvarchar(100) NULL,
    [報價說明] nvarchar(max) NULL,
    [客戶名稱] nvarchar(100) NULL,
    [負責人A] nvarchar(100) NULL,
    [工程地點] nvarchar(100) NULL,
    [客戶地址] nvarchar(max) NULL,
    [負責人B] nvarchar(100) NULL,
    [我司地址] nvarchar(max) NULL,
    [工程總價] float NULL,
    [第一期比例] float NULL,
    [第二期比例] float NULL,
    [第三期比例] float NULL,
    [第四期比例] float NULL,
    [第五期比例] float NULL,
    [工期] nvarchar(100) NULL,
    [逾期_中] nvarchar(100) NULL,
    [最高扣罰_中] nvarchar(100) NULL,
    [逾期_英] nvarchar(100) NULL,
    [最高扣罰_英] nvarchar(100) NULL,
    [減價] nvarchar(100) NULL,
    [工程廠區] nvarchar(100) NULL,
    [頁數] nvarchar(100) NULL,
    [立約日期] nvarchar(100) NULL,
    [合約種類] nvarchar(100) NULL,
    [幣別] nvarchar(100) NULL,
    [折讓比例] float NULL,
    [歸零位數] int NULL,
    [稅前歸零] bit NULL DEFAULT 0,
    [稅後歸零] bit NULL DEFAULT 0,
    [簽回檔圖庫] nvarchar(100) NULL,
    [我司名稱] nvarchar(100) NULL,
    [工程期] nvarchar(100) NULL,
    [總報價] float NULL,
    [驗收開始日期] nvarchar(100) NULL,
    [驗收完成日期] nvarchar(100) NULL,
    [驗收備註] nvarchar(max) NULL,
    [保固地址] nvarchar(max) NULL,
    [結案備註] nvarchar(max) NULL,
    [工地驗收備註] nvarchar(max) NULL,
    [追加減] float NULL,
    [結算金額] float NULL,
    [已請款] float NULL,
    [剩餘款] float NULL,
    [保固期限] nvarchar(100) NULL,
    [預估工資成本] float NULL,
    [預估工資報價] float NULL,
    [工資利潤比] float NULL,
    [預估材料成本] float NULL,
    [預估材料報價] float NULL,
    [材料利潤比] float NULL,
    [總成本] float NULL,
    [利潤比2] float NULL,
    [預估利潤] float NULL,
    [請款簽回] bit NULL DEFAULT 0,
    [其他文件] bit NULL DEFAULT 0,
    [執行驗收] bit NULL DEFAULT 0,
    [開始保固] bit NULL DEFAULT 0,
    [報價完成] bit NULL DEFAULT 0,
    [簽回] bit NULL DEFAULT 0
)
GO
CREATE TABLE [合約明細表] (
    [合約編號] nvarchar(100) NULL,
    [期數] nvarchar(100) NULL,
    [細項] int NULL,
    [內容] nvarchar(max) NULL,
    [比例] float NULL,
    [金額] float NULL
)
GO
CREATE TABLE [合約種類表] (
    [中] nvarchar(100) NULL,
    [英] nvarchar(100) NULL
)
GO
CREATE TABLE [合約試算分表] (
    [合約編號] nvarchar(100) NULL,
    [試算表] nvarchar(100) NULL,
    [表號] nvarchar(100) NULL,
    [係數] float NULL
)
GO
CREATE TABLE [合約試算控制表] (
    [合約編號] nvarchar(100) NULL,
    [表頭] nvarchar(100) NULL,
    [樓層/迴路] nvarchar(100) NULL,
    [表號] nvarchar(100) NULL
)
GO
CREATE TABLE [合約試算明細表] (
    [合約編號] nvarchar(100) NULL,
    [流水號] int NULL,
    [料號] nvarchar(100) NULL,
    [表號] nvarchar(100) NULL,
    [係數] bit NULL DEFAULT 0,
    [Total] float NULL,
    [A01] float NULL,
    [A02] float NULL,
    [A03] float NULL,
    [A04] float NULL,
    [A05] float NULL,
    [A06] float NULL,
    [A07] float NULL,
    [A08] float NULL,
    [A09] float NULL,
    [A10] float NULL,
    [A11] float NULL,
    [A12] float NULL,
    [A13] float NULL,
    [A14] float NULL,
    [A15] float NULL,
    [A16] float NULL,
    [A17] float NULL,
    [A18] float NULL,
    [A19] float NULL,
    [A20] float NULL,
    [A21] float NULL,
    [A22] float NULL,
    [A23] float NULL,
    [A24] float NULL,
    [A25] float NULL,
    [A26] float NULL,
    [A27] float NULL,
    [A28] float NULL,
    [A29] float NULL,
    [A30] float NULL,
    [A31] float NULL,
    [A32] float NULL,
    [A33] float NULL,
    [A34] float NULL,
    [A35] float NULL,
    [A36] float NULL,
    [A37] float NULL,
    [A38] float NULL,
    [A39] float NULL,
    [A40] float NULL
)
GO
CREATE TABLE [年份清單] (
    [年份] nvarchar(100) NULL
)
GO
CREATE TABLE [授權碼資料表] (
    [授權碼] nvarchar(100) NULL,
    [授權人] nvarchar(100) NULL,
    [授權功能] nvarchar(100) NULL,
    [已使用] bit NULL DEFAULT 0,
    [驗證碼] nvarchar(100) NULL
)
GO
CREATE TABLE [採購單控制表] (
    [請購單號] nvarchar(100) NULL,
    [採購單號] nvarchar(100) NULL,
    [核准日期] nvarchar(100) NULL,
    [供應商編號] nvarchar(100) NULL,
    [需求日期] nvarchar(100) NULL,
    [使用地點] nvarchar(100) NULL,
    [核對日期] nvarchar(100) NULL,
    [DISC] float NULL,
    [稅] bit NULL DEFAULT 0,
    [PPN] float NULL,
    [核對員] nvarchar(100) NULL,
    [核准] nvarchar(100) NULL,
    [一級核准] nvarchar(100) NULL,
    [詢價員] nvarchar(100) NULL,
    [尋價日期] nvarchar(100) NULL,
    [圖片編碼] nvarchar(100) NULL,
    [驗證碼] nvarchar(100) NULL,
    [一級核准核准日期] nvarchar(100) NULL,
    [採購員] nvarchar(100) NULL,
    [採購日期] nvarchar(100) NULL,
    [一級核准簽名檔編號] nvarchar(100) NULL
)
GO
CREATE TABLE [採購單明細表] (
    [請購單號] nvarchar(100) NULL,
    [採購單號] nvarchar(100) NULL,
    [合約號] nvarchar(100) NULL,
    [群組碼] nvarchar(100) NULL,
    [料號原則] nvarchar(100) NULL,
    [料號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [數量] float NULL,
    [單價] float NULL,
    [採購日] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [單位] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [品名] nvarchar(100) NULL,
    [規格] nvarchar(100) NULL,
    [已收貨] bit NULL DEFAULT 0,
    [收貨人] nvarchar(100) NULL,
    [收貨日期] nvarchar(100) NULL,
    [已入庫] bit NULL DEFAULT 0,
    [指定入庫單號] nvarchar(100) NULL
)
GO
CREATE TABLE [會計科目表] (
    [層級] nvarchar(100) NULL,
    [主項] nvarchar(100) NULL,
    [子項] nvarchar(100) NULL,
    [子細項] nvarchar(100) NULL,
    [排序] int NULL
)
GO
CREATE TABLE [樣品採購單控制表] (
    [請購單號] nvarchar(100) NULL,
    [行政物料請購單號] nvarchar(100) NULL,
    [驗證碼] nvarchar(100) NULL,
    [核准] nvarchar(100) NULL,
    [供應商編號] nvarchar(100) NULL,
    [需求日期] nvarchar(100) NULL,
    [使用地點] nvarchar(100) NULL,
    [核對日期] nvarchar(100) NULL,
    [DISC] float NULL,
    [稅] bit NULL DEFAULT 0,
    [PPN] float NULL,
    [核對員] nvarchar(100) NULL,
    [詢價員] nvarchar(100) NULL,
    [尋價日期] nvarchar(100) NULL,
    [圖片編碼] nvarchar(100) NULL,
    [一級核准] nvarchar(100) NULL,
    [一級核准核准日期] nvarchar(100) NULL,
    [核准日期] nvarchar(100) NULL,
    [採購員] nvarchar(100) NULL,
    [採購日期] nvarchar(100) NULL,
    [一級核准簽名檔編號] nvarchar(100) NULL
)
GO
CREATE TABLE [樣品採購單明細表] (
    [行政物料請購單號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [品名] nvarchar(100) NULL,
    [規格] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [單價] float NULL,
    [數量] float NULL,
    [單位] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [樣品請購單號] nvarchar(100) NULL
)
GO
CREATE TABLE [樣品請購單控制表] (
    [請購單號] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [申請日期] nvarchar(100) NULL,
    [核准人] nvarchar(100) NULL,
    [核准日期] nvarchar(100) NULL,
    [轉採] bit NULL DEFAULT 0
)
GO
CREATE TABLE [樣品請購單明細表] (
    [請購單號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [品名] nvarchar(100) NULL,
    [規格] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [數量] float NULL,
    [單位] nvarchar(100) NULL,
    [用途] nvarchar(100) NULL,
    [已採購] bit NULL DEFAULT 0
)
GO
CREATE TABLE [營運成本收支單控制表] (
    [收支單號] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [申請日期] nvarchar(100) NULL,
    [審核人] nvarchar(100) NULL,
    [審核日期] nvarchar(100) NULL,
    [圖片編碼] nvarchar(100) NULL,
    [驗證碼] nvarchar(100) NULL
)
GO
CREATE TABLE [營運成本收支單明細表] (
    [項次] int NULL,
    [幣別] nvarchar(100) NULL,
    [主項] nvarchar(100) NULL,
    [子項] nvarchar(100) NULL,
    [子細項] nvarchar(100) NULL,
    [零用金] float NULL,
    [支票] float NULL,
    [現金] float NULL,
    [支出] float NULL,
    [收支單號] nvarchar(100) NULL,
    [會計科目] nvarchar(100) NULL,
    [用途] nvarchar(100) NULL,
    [票期] nvarchar(100) NULL,
    [匯率] float NULL
)
GO
CREATE TABLE [版本號管理] (
    [系統認證版本號] nvarchar(100) NULL
)
GO
CREATE TABLE [物料圖庫] (
    [群組碼] nvarchar(100) NULL,
    [料號原則] nvarchar(100) NULL,
    [圖檔] varbinary(max) NULL,
    [圖片流水號] nvarchar(100) NULL
)
GO
CREATE TABLE [物料編碼庫] (
    [群組碼] nvarchar(100) NULL,
    [料號原則] nvarchar(100) NULL,
    [原則說明] nvarchar(max) NULL,
    [單位] nvarchar(100) NULL
)
GO
CREATE TABLE [物料編碼庫轉語言] (
    [群組碼] nvarchar(100) NULL,
    [料號原則] nvarchar(100) NULL,
    [品名] nvarchar(100) NULL,
    [語言] nvarchar(100) NULL
)
GO
CREATE TABLE [物料群組] (
    [群組碼] nvarchar(100) NULL,
    [群組名稱_中] nvarchar(100) NULL,
    [群組名稱_英] nvarchar(100) NULL,
    [群組名稱_印] nvarchar(100) NULL
)
GO
CREATE TABLE [物料規格表] (
    [群組碼] nvarchar(100) NULL,
    [料號原則] nvarchar(100) NULL,
    [料號] nvarchar(100) NULL,
    [A1] nvarchar(100) NULL,
    [A2] nvarchar(100) NULL,
    [A3] nvarchar(100) NULL,
    [A4] nvarchar(100) NULL,
    [A5] nvarchar(100) NULL,
    [A6] nvarchar(100) NULL,
    [A7] nvarchar(100) NULL,
    [A8] nvarchar(100) NULL,
    [圖檔編號] nvarchar(100) NULL,
    [最低庫存量] float NULL,
    [最高庫存量] float NULL
)
GO
CREATE TABLE [物料資訊控制表] (
    [群組碼] nvarchar(100) NULL,
    [料號原則] nvarchar(100) NULL,
    [品名] nvarchar(100) NULL,
    [規格庫編號] nvarchar(100) NULL,
    [規格庫抬頭指定] nvarchar(100) NULL
)
GO
CREATE TABLE [當前匯率] (
    [幣別] nvarchar(100) NULL,
    [匯率] float NULL,
    [排序] nvarchar(100) NULL
)
GO
CREATE TABLE [系統介面圖片] (
    [編碼] nvarchar(100) NULL,
    [圖片] varbinary(max) NULL
)
GO
CREATE TABLE [系統介面語言] (
    [編碼] nvarchar(100) NULL,
    [控件] nvarchar(100) NULL,
    [內容] nvarchar(max) NULL,
    [語言] nvarchar(100) NULL
)
GO
CREATE TABLE [系統權限預設表] (
    [職稱] nvarchar(100) NULL,
    [級別] nvarchar(100) NULL,
    [CC01] bit NULL DEFAULT 0,
    [CC02] bit NULL DEFAULT 0,
    [CC03] bit NULL DEFAULT 0,
    [CC04] bit NULL DEFAULT 0,
    [CC05] bit NULL DEFAULT 0,
    [CC06] bit NULL DEFAULT 0,
    [CC07] bit NULL DEFAULT 0,
    [CC08] bit NULL DEFAULT 0,
    [CC09] bit NULL DEFAULT 0,
    [CC10] bit NULL DEFAULT 0,
    [CC11] bit NULL DEFAULT 0,
    [CC12] bit NULL DEFAULT 0,
    [CC13] bit NULL DEFAULT 0,
    [CC14] bit NULL DEFAULT 0,
    [CC15] bit NULL DEFAULT 0,
    [CC16] bit NULL DEFAULT 0,
    [CC17] bit NULL DEFAULT 0,
    [CC18] bit NULL DEFAULT 0,
    [CC19] bit NULL DEFAULT 0,
    [CC20] bit NULL DEFAULT 0,
    [CC21] bit NULL DEFAULT 0,
    [CC22] bit NULL DEFAULT 0,
    [CC23] bit NULL DEFAULT 0,
    [CC24] bit NULL DEFAULT 0,
    [CC25] bit NULL DEFAULT 0,
    [CC26] bit NULL DEFAULT 0,
    [CC27] bit NULL DEFAULT 0,
    [CC28] bit NULL DEFAULT 0,
    [CC29] bit NULL DEFAULT 0,
    [CC30] bit NULL DEFAULT 0,
    [CC31] bit NULL DEFAULT 0,
    [CC32] bit NULL DEFAULT 0,
    [CC33] bit NULL DEFAULT 0,
    [CC34] bit NULL DEFAULT 0,
    [CC35] bit NULL DEFAULT 0,
    [CC36] bit NULL DEFAULT 0,
    [CC37] bit NULL DEFAULT 0,
    [CC38] bit NULL DEFAULT 0,
    [CC39] bit NULL DEFAULT 0,
    [CC40] bit NULL DEFAULT 0,
    [CC41] bit NULL DEFAULT 0,
    [CC42] bit NULL DEFAULT 0,
    [CC43] bit NULL DEFAULT 0,
    [CC44] bit NULL DEFAULT 0,
    [CC45] bit NULL DEFAULT 0,
    [CC46] bit NULL DEFAULT 0,
    [CC47] bit NULL DEFAULT 0,
    [CC48] bit NULL DEFAULT 0,
    [CC49] bit NULL DEFAULT 0,
    [CC50] bit NULL DEFAULT 0,
    [CC51] bit NULL DEFAULT 0,
    [CC52] bit NULL DEFAULT 0,
    [CC53] bit NULL DEFAULT 0,
    [CC54] bit NULL DEFAULT 0,
    [CC55] bit NULL DEFAULT 0,
    [CC56] bit NULL DEFAULT 0,
    [CC57] bit NULL DEFAULT 0,
    [CC58] bit NULL DEFAULT 0,
    [CC59] bit NULL DEFAULT 0,
    [CC60] bit NULL DEFAULT 0,
    [CC61] bit NULL DEFAULT 0,
    [CC62] bit NULL DEFAULT 0,
    [CC63] bit NULL DEFAULT 0,
    [CC64] bit NULL DEFAULT 0,
    [CC65] bit NULL DEFAULT 0,
    [CC66] bit NULL DEFAULT 0,
    [CC67] bit NULL DEFAULT 0,
    [CC68] bit NULL DEFAULT 0,
    [CC69] bit NULL DEFAULT 0,
    [CC70] bit NULL DEFAULT 0,
    [CC71] bit NULL DEFAULT 0,
    [CC72] bit NULL DEFAULT 0,
    [CC73] bit NULL DEFAULT 0,
    [CC74] bit NULL DEFAULT 0,
    [CC75] bit NULL DEFAULT 0,
    [CC76] bit NULL DEFAULT 0,
    [CC77] bit NULL DEFAULT 0,
    [CC78] bit NULL DEFAULT 0,
    [CC79] bit NULL DEFAULT 0,
    [CC80] bit NULL DEFAULT 0,
    [CC81] bit NULL DEFAULT 0,
    [CC82] bit NULL DEFAULT 0,
    [CC83] bit NULL DEFAULT 0,
    [CC84] bit NULL DEFAULT 0,
    [CC85] bit NULL DEFAULT 0,
    [CC86] bit NULL DEFAULT 0,
    [CC87] bit NULL DEFAULT 0,
    [CC88] bit NULL DEFAULT 0,
    [CC89] bit NULL DEFAULT 0,
    [CC90] bit NULL DEFAULT 0,
    [CC91] bit NULL DEFAULT 0,
    [CC92] bit NULL DEFAULT 0,
    [CC93] bit NULL DEFAULT 0,
    [CC94] bit NULL DEFAULT 0,
    [CC95] bit NULL DEFAULT 0,
    [CC96] bit NULL DEFAULT 0,
    [CC97] bit NULL DEFAULT 0,
    [CC98] bit NULL DEFAULT 0,
    [CC99] bit NULL DEFAULT 0,
    [CC100] bit NULL DEFAULT 0,
    [CC101] bit NULL DEFAULT 0,
    [CC102] bit NULL DEFAULT 0,
    [CC103] bit NULL DEFAULT 0,
    [CC104] bit NULL DEFAULT 0,
    [CC105] bit NULL DEFAULT 0,
    [CC106] bit NULL DEFAULT 0,
    [CC107] bit NULL DEFAULT 0,
    [CC108] bit NULL DEFAULT 0,
    [CC109] bit NULL DEFAULT 0,
    [CC110] bit NULL DEFAULT 0,
    [CC111] bit NULL DEFAULT 0,
    [CC112] bit NULL DEFAULT 0,
    [CC113] bit NULL DEFAULT 0,
    [CC114] bit NULL DEFAULT 0,
    [CC115] bit NULL DEFAULT 0,
    [CC116] bit NULL DEFAULT 0,
    [CC117] bit NULL DEFAULT 0,
    [CC118] bit NULL DEFAULT 0,
    [CC119] bit NULL DEFAULT 0,
    [CC120] bit NULL DEFAULT 0,
    [CC121] bit NULL DEFAULT 0,
    [CC122] bit NULL DEFAULT 0,
    [CC123] bit NULL DEFAULT 0,
    [CC124] bit NULL DEFAULT 0,
    [CC125] bit NULL DEFAULT 0,
    [CC126] bit NULL DEFAULT 0,
    [CC127] bit NULL DEFAULT 0,
    [CC128] bit NULL DEFAULT 0
)
GO
CREATE TABLE [系統綁定電腦資訊] (
    [MAC碼] nvarchar(100) NULL,
    [硬碟ID] nvarchar(100) NULL,
    [硬碟序列] nvarchar(100) NULL,
    [磁盘型態] nvarchar(100) NULL
)
GO
CREATE TABLE [系統跨部門權限表] (
    [帳號] nvarchar(50) NULL,
    [姓名] nvarchar(100) NULL,
    [職稱] nvarchar(100) NULL,
    [時效] nvarchar(100) NULL,
    [授權] bit NULL DEFAULT 0
)
GO
CREATE TABLE [系統閒置時間設定] (
    [timeExit] int NULL,
    [timeExit2] int NULL
)
GO
CREATE TABLE [系統預設值] (
    [密碼重設天數] int NULL,
    [行政採購二級] float NULL,
    [建築採購二級] float NULL,
    [比例1] float NULL,
    [比例2] float NULL,
    [比例3] float NULL,
    [圖片伺服器上限] int NULL
)
GO
CREATE TABLE [規格庫抬頭] (
    [規格庫抬頭指定] nvarchar(100) NULL,
    [A1] nvarchar(100) NULL,
    [A2] nvarchar(100) NULL,
    [A3] nvarchar(100) NULL,
    [A4] nvarchar(100) NULL,
    [A5] nvarchar(100) NULL,
    [A6] nvarchar(100) NULL,
    [A7] nvarchar(100) NULL,
    [A8] nvarchar(100) NULL,
    [語言] nvarchar(100) NULL
)
GO
CREATE TABLE [請款單] (
    [合約編號] nvarchar(100) NULL,
    [請款編號] nvarchar(100) NULL,
    [期數] nvarchar(100) NULL,
    [請款內容] nvarchar(max) NULL,
    [請款金額] float NULL,
    [稅金] float NULL,
    [請款總額] float NULL,
    [比例] float NULL,
    [付款期限] nvarchar(100) NULL,
    [申請日期] nvarchar(100) NULL,
    [其他意見] nvarchar(max) NULL
)
GO
CREATE TABLE [請購單控制表] (
    [請購單號] nvarchar(100) NULL,
    [合約號] nvarchar(100) NULL,
    [申請人] nvarchar(100) NULL,
    [申請日期] nvarchar(100) NULL,
    [核准人] nvarchar(100) NULL,
    [核准日期] nvarchar(100) NULL,
    [需求日期] nvarchar(100) NULL,
    [乙方] nvarchar(100) NULL,
    [甲方] nvarchar(100) NULL,
    [立約日] nvarchar(100) NULL,
    [序號] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [轉採] bit NULL DEFAULT 0
)
GO
CREATE TABLE [請購單明細表] (
    [請購單號] nvarchar(100) NULL,
    [群組碼] nvarchar(100) NULL,
    [料號] nvarchar(100) NULL,
    [項次] nvarchar(100) NULL,
    [備註] nvarchar(max) NULL,
    [數量] float NULL,
    [單位] nvarchar(100) NULL,
    [用途] nvarchar(100) NULL,
    [群組原則] nvarchar(100) NULL,
    [已採購] bit NULL DEFAULT 0
)
GO
CREATE TABLE [附錄合約] (
    [合約編號] nvarchar(100) NULL,
    [附錄編號] nvarchar(100) NULL,
    [原合約金額] float NULL,
    [追加減金額] float NULL,
    [結算總金額] float NULL,
    [其他內容] nvarchar(max) NULL,
    [建立日期] nvarchar(100) NULL,
    [停用] bit NULL DEFAULT 0
)
GO

-- Seed rows for a first start.
INSERT INTO 使用者權限管理表 (帳號, 密碼, 姓名, 部門, 職稱, 級別, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11, CC12, CC13, CC14, CC15, CC16, CC17, CC18, CC19, CC20, CC21, CC22, CC23, CC24, CC25, CC26, CC27, CC28, CC29, CC30, CC31, CC32, CC33, CC34, CC35, CC36, CC37, CC38, CC39, CC40, CC41, CC42, CC43, CC44, CC45, CC46, CC47, CC48, CC49, CC50, CC51, CC52, CC53, CC54, CC55, CC56, CC57, CC58, CC59, CC60, CC61, CC62, CC63, CC64, CC65, CC66, CC67, CC68, CC69, CC70, CC71, CC72, CC73, CC74, CC75, CC76, CC77, CC78, CC79, CC80, CC81, CC82, CC83, CC84, CC85, CC86, CC87, CC88, CC89, CC90, CC91, CC92, CC93, CC94, CC95, CC96, CC97, CC98, CC99, CC100, CC101, CC102, CC103, CC104, CC105, CC106, CC107, CC108, CC109, CC110, CC111, CC112, CC113, CC114, CC115, CC116, CC117, CC118, CC119, CC120, CC121, CC122, CC123, CC124, CC125, CC126, CC127, CC128)
VALUES (N'admin', N'admin123', N'系統管理員', N'管理部', N'系統管理員', N'00', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
INSERT INTO 系統跨部門權限表 (帳號, 姓名, 職稱, 時效, 授權) VALUES (N'admin', N'系統管理員', N'系統管理員', N'', 1)
INSERT INTO 版本號管理 (系統認證版本號) VALUES (N'1.0.0.0')
INSERT INTO FTP資料庫管理 (地區, FTP地址, FTP帳號, FTP密碼, FTP物理位置) VALUES (N'本地伺服器', N'ftp://127.0.0.1:2121/', N'hxftp', N'hxftp', N'/tmp/hx_ftp/')
INSERT INTO FTP資料夾管理 (資料夾名稱, 指定頁面, 備註, 指定) VALUES (N'UPLOAD', N'合約文件簽回存檔、工程日報表、會議記錄、部門聯絡函', N'上傳後由資料庫讀入的檔案', 2)
INSERT INTO FTP資料夾管理 (資料夾名稱, 指定頁面, 備註, 指定) VALUES (N'SYSTEM', N'系統通用變數管理', N'系統檔案', 4)
INSERT INTO 系統預設值 (密碼重設天數, 行政採購二級, 建築採購二級, 比例1, 比例2, 比例3, 圖片伺服器上限) VALUES (90, 50, 50, 10, 10, 10, 100)
INSERT INTO 系統閒置時間設定 (timeExit, timeExit2) VALUES (1800, 60)
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'檔案_tsm', N'檔案(&F)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'視窗_tsm', N'視窗(&W)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'結束_tsm', N'結束/End(&X)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'開新視窗_tsm', N'開新視窗(&N)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'重疊顯示_tsm', N'重疊顯示(&C)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'垂直並排_tsm', N'垂直並排(&V)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'水平並排_tsm', N'水平並排(&H)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'個人帳號管理_tsm', N'個人帳號管理')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'低網速模式_ch', N'低網速模式')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'執行進度_tss', N'執行進度')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'系統版本', N'系統版本')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'檔案_tsm', N'File(&F)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'視窗_tsm', N'Window(&W)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'結束_tsm', N'Exit(&X)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'開新視窗_tsm', N'New Window(&N)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'重疊顯示_tsm', N'Cascade(&C)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'垂直並排_tsm', N'Tile Vertically(&V)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'水平並排_tsm', N'Tile Horizontally(&H)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'個人帳號管理_tsm', N'Personal Account')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'低網速模式_ch', N'Low network mode')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'執行進度_tss', N'Progress')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'系統版本', N'System version')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'檔案_tsm', N'Berkas(&F)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'視窗_tsm', N'Jendela(&W)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'結束_tsm', N'Keluar(&X)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'開新視窗_tsm', N'Jendela Baru(&N)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'重疊顯示_tsm', N'Bertumpuk(&C)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'垂直並排_tsm', N'Susun Vertikal(&V)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'水平並排_tsm', N'Susun Horizontal(&H)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'個人帳號管理_tsm', N'Akun Pribadi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'低網速模式_ch', N'Mode jaringan lambat')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'執行進度_tss', N'Kemajuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'系統版本', N'Versi sistem')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框1', N'請購單未核准 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框2', N'詢價單 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框3', N'採購單一級核准 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框4', N'採購單二級核准 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框5', N'聯絡函未審 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框6', N'聯絡函未收 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框7', N'聯絡函未執行 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框8', N'聯絡函未驗收 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框9', N'合約未請款-預付款 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框10', N'合約未請款-到貨款 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框11', N'合約未請款-施工款 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框12', N'合約未請款-驗收款 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框13', N'合約未請款-保留款 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框14', N'合約未驗收 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框15', N'合約未指定主管 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框16', N'未開工程進度表 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框17', N'合約未設利潤 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框18', N'合約未放行 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框19', N'報價未完成 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框20', N'報價未簽回 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框21', N'合約未簽回 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框22', N'驗收未簽回 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'繁體中文', N'對話框23', N'保固未簽回 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框1', N'Requisitions to approve : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框2', N'Requests for quotation : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框3', N'Orders, first approval : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框4', N'Orders, second approval : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框5', N'Memos not reviewed : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框6', N'Memos not received : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框7', N'Memos not carried out : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框8', N'Memos not accepted : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框9', N'Unclaimed: advance : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框10', N'Unclaimed: delivery : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框11', N'Unclaimed: construction : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框12', N'Unclaimed: acceptance : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框13', N'Unclaimed: retention : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框14', N'Contracts not accepted : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框15', N'Contracts without supervisor : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框16', N'No progress schedule : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框17', N'Profit not set : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框18', N'Contracts not released : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框19', N'Quotations unfinished : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框20', N'Quotations not signed back : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框21', N'Contracts not signed back : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框22', N'Acceptance not signed back : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'English', N'對話框23', N'Warranty not signed back : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框1', N'Permintaan belum disetujui : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框2', N'Permintaan penawaran : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框3', N'Persetujuan PO tingkat 1 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框4', N'Persetujuan PO tingkat 2 : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框5', N'Memo belum ditinjau : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框6', N'Memo belum diterima : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框7', N'Memo belum dilaksanakan : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框8', N'Memo belum diperiksa : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框9', N'Belum ditagih: uang muka : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框10', N'Belum ditagih: pengiriman : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框11', N'Belum ditagih: konstruksi : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框12', N'Belum ditagih: serah terima : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框13', N'Belum ditagih: retensi : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框14', N'Kontrak belum serah terima : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框15', N'Kontrak tanpa pengawas : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框16', N'Jadwal kemajuan belum dibuat : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框17', N'Laba belum ditetapkan : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框18', N'Kontrak belum dirilis : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框19', N'Penawaran belum selesai : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框20', N'Penawaran belum kembali : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框21', N'Kontrak belum kembali : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框22', N'Serah terima belum kembali : ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H001', N'Indonesian', N'對話框23', N'Garansi belum kembali : ')
GO
INSERT INTO 系統權限預設表 (職稱, 級別, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11, CC12, CC13, CC14, CC15, CC16, CC17, CC18, CC19, CC20, CC21, CC22, CC23, CC24, CC25, CC26, CC27, CC28, CC29, CC30, CC31, CC32, CC33, CC34, CC35, CC36, CC37, CC38, CC39, CC40, CC41, CC42, CC43, CC44, CC45, CC46, CC47, CC48, CC49, CC50, CC51, CC52, CC53, CC54, CC55, CC56, CC57, CC58, CC59, CC60, CC61, CC62, CC63, CC64, CC65, CC66, CC67, CC68, CC69, CC70, CC71, CC72, CC73, CC74, CC75, CC76, CC77, CC78, CC79, CC80, CC81, CC82, CC83, CC84, CC85, CC86, CC87, CC88, CC89, CC90, CC91, CC92, CC93, CC94, CC95, CC96, CC97, CC98, CC99, CC100, CC101, CC102, CC103, CC104, CC105, CC106, CC107, CC108, CC109, CC110, CC111, CC112, CC113, CC114, CC115, CC116, CC117, CC118, CC119, CC120, CC121, CC122, CC123, CC124, CC125, CC126, CC127, CC128) VALUES (N'系統管理員', N'00', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'請購明細_dgv_用途', N'用途')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'清單_dgv_申請人', N'申請人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'清單_dgv_申請日期', N'申請日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'清單_dgv_核准人', N'核准人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'清單_dgv_核准日期', N'核准日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'合約號_lb', N'合約號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'對話框1', N'請先選擇請購單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'對話框2', N'請購單 ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'對話框3', N' 已核准')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'對話框4', N'請購單已作廢: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'對話框5', N'已存檔')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'繁體中文', N'對話框6', N'已刪除')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_單價', N'單價')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_金額', N'金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_已採購', N'已採購')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_合約號', N'合約號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_申請人', N'申請人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'清單_dgv_採購單號', N'採購單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_單價', N'單價')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_金額', N'金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_合約號', N'合約號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'清單_dgv_申請人', N'申請人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_單價', N'單價')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_金額', N'金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_已採購', N'已採購')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'清單_dgv_申請人', N'申請人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_單價', N'單價')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'清單_dgv_金額', N'金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'請購明細_dgv_用途', N'用途')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_申請人', N'申請人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_申請日期', N'申請日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_核准人', N'核准人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_核准日期', N'核准日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_準備採購', N'準備採購')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_採購單號', N'採購單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'繁體中文', N'清單_dgv_已收貨', N'已收貨')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框1', N'申請數必須是數字')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框2', N'申請數超過可申請數量 ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框3', N' ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框4', N'請先選擇需求日期與指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框5', N'請先選擇物料與申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框6', N'確定刪除請購單 ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框7', N'已複製為請購單 ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'對話框8', N'申請完成: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框1', N'資料不完整: 需要採購單號、供應商與明細')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框2', N'採購單已生成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框5', N'已存檔')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框6', N'請選擇供應商')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框11', N'請先選擇料號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'對話框1', N'請勾選收貨的項目')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'對話框2', N'已收貨筆數: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'對話框3', N'請先開立指定入庫單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'對話框5', N'指定入庫申請單建立完成: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框1', N'資料不完整: 需要採購單號、供應商與明細')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框2', N'採購單已生成')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'繁體中文', N'dgv_合約號', N'合約編號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'繁體中文', N'dgv_工程', N'工程名稱')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'繁體中文', N'dgv_保固到期', N'保固到期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'繁體中文', N'對話框1', N'未立約')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'繁體中文', N'對話框2', N'未驗收')
INSERT INTO 合約種類表 (中, 英) VALUES (N'工程合約', N'Construction Contract')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'工程日報表', N'繁體中文', N'清單_dgv_工地', N'工地'), (N'工程日報表', N'繁體中文', N'清單_dgv_項次', N'項次'), (N'工程日報表', N'繁體中文', N'清單_dgv_項目', N'項目'), (N'工程日報表', N'繁體中文', N'清單_dgv_建檔', N'建檔'),
(N'工程日報表', N'Indonesian', N'清單_dgv_工地', N'Lokasi'), (N'工程日報表', N'Indonesian', N'清單_dgv_項次', N'No'), (N'工程日報表', N'Indonesian', N'清單_dgv_項目', N'Item'), (N'工程日報表', N'Indonesian', N'清單_dgv_建檔', N'Arsip')
GO
INSERT INTO 物料群組 (群組碼, 群組名稱_中, 群組名稱_英, 群組名稱_印) VALUES (N'A01', N'一般材料', N'General material', N'Bahan umum')
GO
INSERT INTO 倉儲分區控制表 (倉名, 倉級, CXL, 倉名編號) VALUES (N'總倉', N'1', N'0', N'W001')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_金額', N'金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_層級', N'層級')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_主項', N'主項')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_子項', N'子項')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_子細項', N'子細項')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_主項金額', N'主項金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_子項金額', N'子項金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'繁體中文', N'清單_dgv_細項金額', N'細項金額')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_申請日期', N'申請日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_現金', N'現金')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_會計科目', N'會計科目')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_收支單號', N'收支單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_審核日期', N'審核日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_用途', N'用途')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_零用金', N'零用金')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_支票', N'支票')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_支出', N'支出')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_票期', N'票期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_匯率', N'匯率')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_幣別', N'幣別')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_日期', N'日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_主項', N'主項')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_子項', N'子項')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'清單_dgv_子細項', N'子細項')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_年', N'年')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_月', N'月')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_買進匯率', N'買進匯率')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_賣出匯率', N'賣出匯率')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_中心匯率', N'中心匯率')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_美金匯率', N'美金匯率')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'清單_dgv_印尼盾', N'印尼盾')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_申請人', N'申請人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_申請日期', N'申請日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_核准人', N'核准人')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_核准日期', N'核准日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_採購單號', N'採購單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_入庫', N'入庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_出庫', N'出庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_倉儲單號', N'倉儲單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_指定倉庫', N'指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_狀態', N'狀態')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_倉庫作業', N'倉庫作業')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_作業日期', N'作業日期')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_指定入倉', N'指定入倉')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'繁體中文', N'清單_dgv_使用工地', N'使用工地')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_採購單號', N'採購單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_選擇', N'選擇')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_入庫', N'入庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_出庫', N'出庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_倉儲單號', N'倉儲單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_指定倉庫', N'指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'清單_dgv_狀態', N'狀態')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_選擇', N'選擇')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_入庫', N'入庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_出庫', N'出庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_倉儲單號', N'倉儲單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_指定倉庫', N'指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_最低庫存', N'最低庫存')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_類別', N'類別')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_料號', N'料號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_庫存', N'庫存')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_未入庫', N'未入庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_未出庫', N'未出庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_可領用', N'可領用')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_進度條', N'進度條')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_申請數', N'申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_出貨定點', N'出貨定點')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'清單_dgv_收貨地點', N'收貨地點')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_選擇', N'選擇')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_入庫', N'入庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_出庫', N'出庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_倉儲單號', N'倉儲單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_指定倉庫', N'指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_使用工地', N'使用工地')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_料號', N'料號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_庫存', N'庫存')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_可領用', N'可領用')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_申請數', N'申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'清單_dgv_出貨定點', N'出貨定點')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框1', N'申請數不可大於可領用數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框2', N'申請數不可大於可申請數量 (')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框3', N')')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框4', N'請輸入查詢內容')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框5', N'請選擇兩個不同的當前倉庫與指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框6', N'請先開立指定出庫單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框7', N'指定出庫申請單建立完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框8', N'請先選擇要刪除的明細')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框9', N'確定要刪除嗎?')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框10', N'刪除完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框11', N'1. 選擇當前倉庫與指定倉庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框12', N'2. 開立指定出庫單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框13', N'3. 勾選或點選物料並輸入申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框14', N'4. 加入申請單後按建立完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'繁體中文', N'對話框15', N'請輸入申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框1', N'申請數不可大於可領用數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框2', N'申請數不可大於可申請數量 (')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框3', N')')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框4', N'請輸入查詢內容')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框5', N'請選擇倉庫與使用工地')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框6', N'請先開立領料單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框7', N'領料單建立完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框8', N'請先選擇要刪除的明細')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框9', N'確定要刪除嗎?')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框10', N'刪除完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框11', N'1. 選擇倉庫與使用工地')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框12', N'2. 開立領料單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框13', N'3. 勾選或點選物料並輸入申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框14', N'4. 加入領料單後按建立完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框15', N'請輸入申請數')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'繁體中文', N'對話框16', N'存檔完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'對話框1', N'審核完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'繁體中文', N'對話框2', N'請先勾選要審核的資料')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'對話框1', N'請輸入人民幣買進、賣出匯率與印尼盾匯率')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'繁體中文', N'對話框2', N'存檔完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'繁體中文', N'對話框1', N'匯出完成')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'請購明細_dgv_用途', N'Purpose')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'請購明細_dgv_用途', N'Kegunaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'清單_dgv_申請人', N'Applicant')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'清單_dgv_申請人', N'Pemohon')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'清單_dgv_申請日期', N'Request Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'清單_dgv_申請日期', N'Tanggal Pengajuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'清單_dgv_核准人', N'Approver')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'清單_dgv_核准人', N'Penyetuju')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'清單_dgv_核准日期', N'Approval Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'清單_dgv_核准日期', N'Tanggal Persetujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'合約號_lb', N'Contract No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'合約號_lb', N'No Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'對話框1', N'Please select a requisition first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'對話框1', N'Silakan pilih permintaan pembelian terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'對話框2', N'Requisition ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'對話框2', N'Permintaan pembelian ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'對話框3', N' approved')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'對話框3', N' disetujui')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'對話框4', N'Requisition voided: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'對話框4', N'Permintaan pembelian dibatalkan: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'對話框5', N'Saved')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'對話框5', N'Tersimpan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'English', N'對話框6', N'Deleted')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H202', N'Indonesian', N'對話框6', N'Terhapus')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_單價', N'Unit Price')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_單價', N'Harga Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_金額', N'Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_金額', N'Jumlah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_已採購', N'Purchased')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_已採購', N'Sudah Dibeli')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_合約號', N'Contract No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_合約號', N'No Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_申請人', N'Applicant')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_申請人', N'Pemohon')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'清單_dgv_採購單號', N'PO No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'清單_dgv_採購單號', N'No PO')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_單價', N'Unit Price')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_單價', N'Harga Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_金額', N'Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_金額', N'Jumlah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_合約號', N'Contract No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_合約號', N'No Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'清單_dgv_申請人', N'Applicant')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'清單_dgv_申請人', N'Pemohon')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_單價', N'Unit Price')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_單價', N'Harga Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_金額', N'Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_金額', N'Jumlah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_已採購', N'Purchased')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_已採購', N'Sudah Dibeli')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'清單_dgv_申請人', N'Applicant')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'清單_dgv_申請人', N'Pemohon')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_單價', N'Unit Price')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_單價', N'Harga Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'清單_dgv_金額', N'Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'清單_dgv_金額', N'Jumlah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'請購明細_dgv_用途', N'Purpose')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'請購明細_dgv_用途', N'Kegunaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_申請人', N'Applicant')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_申請人', N'Pemohon')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_申請日期', N'Request Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_申請日期', N'Tanggal Pengajuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_核准人', N'Approver')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_核准人', N'Penyetuju')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_核准日期', N'Approval Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_核准日期', N'Tanggal Persetujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_準備採購', N'To Purchase')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_準備採購', N'Siap Dibeli')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_採購單號', N'PO No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_採購單號', N'No PO')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'English', N'清單_dgv_已收貨', N'Received')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H213', N'Indonesian', N'清單_dgv_已收貨', N'Sudah Diterima')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框1', N'The quantity must be a number')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框1', N'Jumlah permintaan harus berupa angka')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框2', N'The quantity exceeds the quantity available ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框2', N'Jumlah permintaan melebihi jumlah yang tersedia ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框3', N' ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框3', N' ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框4', N'Please select the required date and the warehouse first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框4', N'Silakan pilih tanggal kebutuhan dan gudang terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框5', N'Please select the material and the quantity first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框5', N'Silakan pilih material dan jumlah permintaan terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框6', N'Delete requisition ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框6', N'Hapus permintaan pembelian ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框7', N'Copied to requisition ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框7', N'Disalin ke permintaan pembelian ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'對話框8', N'Request completed: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'對話框8', N'Permintaan selesai: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框1', N'Incomplete data: purchase order number, supplier and lines are required')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框1', N'Data tidak lengkap: perlu nomor PO, pemasok dan rincian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框2', N'Purchase order created')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框2', N'Pesanan pembelian dibuat')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框5', N'Saved')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框5', N'Tersimpan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框6', N'Please select a supplier')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框6', N'Silakan pilih pemasok')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框11', N'Please select a part number first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框11', N'Silakan pilih nomor barang terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'對話框1', N'Please tick the items received')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'對話框1', N'Silakan centang barang yang diterima')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'對話框2', N'Lines received: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'對話框2', N'Jumlah baris diterima: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'對話框3', N'Please open a warehouse receipt slip first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'對話框3', N'Silakan buat slip penerimaan gudang terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'對話框5', N'Warehouse receipt request created: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'對話框5', N'Permintaan penerimaan gudang dibuat: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框1', N'Incomplete data: purchase order number, supplier and lines are required')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框1', N'Data tidak lengkap: perlu nomor PO, pemasok dan rincian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框2', N'Purchase order created')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框2', N'Pesanan pembelian dibuat')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'English', N'dgv_合約號', N'Contract No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'Indonesian', N'dgv_合約號', N'No Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'English', N'dgv_工程', N'Project Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'Indonesian', N'dgv_工程', N'Nama Proyek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'English', N'dgv_保固到期', N'Warranty Expiry')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'Indonesian', N'dgv_保固到期', N'Garansi Berakhir')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'English', N'對話框1', N'No contract')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'Indonesian', N'對話框1', N'Belum kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'English', N'對話框2', N'Not accepted')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H101', N'Indonesian', N'對話框2', N'Belum diterima')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'工程日報表', N'English', N'清單_dgv_工地', N'Site')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'工程日報表', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'工程日報表', N'English', N'清單_dgv_項目', N'Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'工程日報表', N'English', N'清單_dgv_建檔', N'Filed')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_金額', N'Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_金額', N'Jumlah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_層級', N'Level')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_層級', N'Tingkat')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_主項', N'Main Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_主項', N'Item Utama')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_子項', N'Sub Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_子項', N'Sub Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_子細項', N'Detail Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_子細項', N'Item Rinci')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_主項金額', N'Main Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_主項金額', N'Jumlah Utama')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_子項金額', N'Sub Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_子項金額', N'Jumlah Sub')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'English', N'清單_dgv_細項金額', N'Detail Amount')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H305', N'Indonesian', N'清單_dgv_細項金額', N'Jumlah Rinci')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_申請日期', N'Request Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_申請日期', N'Tanggal Pengajuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_現金', N'Cash')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_現金', N'Tunai')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_會計科目', N'Account')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_會計科目', N'Akun')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_收支單號', N'Voucher No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_收支單號', N'No Voucher')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_審核日期', N'Review Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_審核日期', N'Tanggal Periksa')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_用途', N'Purpose')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_用途', N'Kegunaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_零用金', N'Petty Cash')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_零用金', N'Kas Kecil')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_支票', N'Cheque')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_支票', N'Cek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_支出', N'Expense')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_支出', N'Pengeluaran')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_票期', N'Cheque Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_票期', N'Jatuh Tempo Cek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_匯率', N'Rate')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_匯率', N'Kurs')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_幣別', N'Currency')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_幣別', N'Mata Uang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_日期', N'Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_日期', N'Tanggal')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_主項', N'Main Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_主項', N'Item Utama')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_子項', N'Sub Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_子項', N'Sub Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'清單_dgv_子細項', N'Detail Item')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'清單_dgv_子細項', N'Item Rinci')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_年', N'Year')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_年', N'Tahun')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_月', N'Month')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_月', N'Bulan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_買進匯率', N'Buying Rate')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_買進匯率', N'Kurs Beli')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_賣出匯率', N'Selling Rate')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_賣出匯率', N'Kurs Jual')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_中心匯率', N'Middle Rate')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_中心匯率', N'Kurs Tengah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_美金匯率', N'USD Rate')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_美金匯率', N'Kurs USD')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'清單_dgv_印尼盾', N'IDR')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'清單_dgv_印尼盾', N'Rupiah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_申請人', N'Applicant')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_申請人', N'Pemohon')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_申請日期', N'Request Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_申請日期', N'Tanggal Pengajuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_核准人', N'Approver')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_核准人', N'Penyetuju')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_核准日期', N'Approval Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_核准日期', N'Tanggal Persetujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_採購單號', N'PO No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_採購單號', N'No PO')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_入庫', N'In')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_入庫', N'Masuk')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_出庫', N'Out')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_出庫', N'Keluar')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_倉儲單號', N'Slip No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_倉儲單號', N'No Slip')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_指定倉庫', N'Target Warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_指定倉庫', N'Gudang Tujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_狀態', N'Status')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_狀態', N'Status')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_倉庫作業', N'Processed')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_倉庫作業', N'Diproses')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_作業日期', N'Process Date')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_作業日期', N'Tanggal Proses')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_指定入倉', N'Into Warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_指定入倉', N'Gudang Masuk')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'English', N'清單_dgv_使用工地', N'Site')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H510', N'Indonesian', N'清單_dgv_使用工地', N'Lokasi Proyek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_採購單號', N'PO No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_採購單號', N'No PO')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_選擇', N'Select')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_選擇', N'Pilih')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_入庫', N'In')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_入庫', N'Masuk')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_出庫', N'Out')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_出庫', N'Keluar')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_倉儲單號', N'Slip No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_倉儲單號', N'No Slip')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_指定倉庫', N'Target Warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_指定倉庫', N'Gudang Tujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'清單_dgv_狀態', N'Status')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'清單_dgv_狀態', N'Status')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_選擇', N'Select')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_選擇', N'Pilih')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_入庫', N'In')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_入庫', N'Masuk')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_出庫', N'Out')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_出庫', N'Keluar')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_倉儲單號', N'Slip No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_倉儲單號', N'No Slip')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_指定倉庫', N'Target Warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_指定倉庫', N'Gudang Tujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_最低庫存', N'Min Stock')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_最低庫存', N'Stok Minimum')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_類別', N'Category')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_類別', N'Kategori')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_料號', N'Part No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_料號', N'No Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_庫存', N'Stock')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_庫存', N'Stok')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_未入庫', N'Pending In')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_未入庫', N'Belum Masuk')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_未出庫', N'Pending Out')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_未出庫', N'Belum Keluar')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_可領用', N'Available')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_可領用', N'Tersedia')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_進度條', N'Progress')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_進度條', N'Progres')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_申請數', N'Request Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_申請數', N'Jumlah Diminta')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_出貨定點', N'Ship From')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_出貨定點', N'Titik Kirim')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'清單_dgv_收貨地點', N'Ship To')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'清單_dgv_收貨地點', N'Lokasi Terima')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_選擇', N'Select')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_選擇', N'Pilih')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_入庫', N'In')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_入庫', N'Masuk')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_出庫', N'Out')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_出庫', N'Keluar')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_倉儲單號', N'Slip No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_倉儲單號', N'No Slip')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_指定倉庫', N'Target Warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_指定倉庫', N'Gudang Tujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_使用工地', N'Site')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_使用工地', N'Lokasi Proyek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_料號', N'Part No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_料號', N'No Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_庫存', N'Stock')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_庫存', N'Stok')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_可領用', N'Available')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_可領用', N'Tersedia')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_申請數', N'Request Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_申請數', N'Jumlah Diminta')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'清單_dgv_出貨定點', N'Ship From')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'清單_dgv_出貨定點', N'Titik Kirim')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框1', N'The quantity cannot exceed the available quantity')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框1', N'Jumlah permintaan tidak boleh melebihi jumlah tersedia')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框2', N'The quantity cannot exceed the quantity that can be requested (')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框2', N'Jumlah permintaan tidak boleh melebihi jumlah yang dapat diminta (')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框3', N')')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框3', N')')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框4', N'Please enter the text to search for')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框4', N'Silakan masukkan kata pencarian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框5', N'Please select two different warehouses: the current and the target warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框5', N'Silakan pilih dua gudang berbeda: gudang saat ini dan gudang tujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框6', N'Please open a transfer slip first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框6', N'Silakan buat slip pengeluaran terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框7', N'Transfer request created')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框7', N'Permintaan pengeluaran dibuat')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框8', N'Please select the line to delete first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框8', N'Silakan pilih rincian yang akan dihapus terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框9', N'Are you sure you want to delete?')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框9', N'Yakin ingin menghapus?')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框10', N'Deleted')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框10', N'Penghapusan selesai')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框11', N'1. Select the current and the target warehouse')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框11', N'1. Pilih gudang saat ini dan gudang tujuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框12', N'2. Open a transfer slip')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框12', N'2. Buat slip pengeluaran')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框13', N'3. Tick or click the materials and enter the quantity')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框13', N'3. Centang atau klik material dan masukkan jumlah permintaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框14', N'4. Add them to the request, then press Done')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框14', N'4. Tambahkan ke permintaan, lalu tekan Selesai')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'English', N'對話框15', N'Please enter the quantity')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H503', N'Indonesian', N'對話框15', N'Silakan masukkan jumlah permintaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框1', N'The quantity cannot exceed the available quantity')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框1', N'Jumlah permintaan tidak boleh melebihi jumlah tersedia')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框2', N'The quantity cannot exceed the quantity that can be requested (')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框2', N'Jumlah permintaan tidak boleh melebihi jumlah yang dapat diminta (')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框3', N')')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框3', N')')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框4', N'Please enter the text to search for')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框4', N'Silakan masukkan kata pencarian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框5', N'Please select the warehouse and the site')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框5', N'Silakan pilih gudang dan lokasi proyek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框6', N'Please open a material requisition slip first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框6', N'Silakan buat slip pengambilan material terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框7', N'Material requisition slip created')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框7', N'Slip pengambilan material dibuat')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框8', N'Please select the line to delete first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框8', N'Silakan pilih rincian yang akan dihapus terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框9', N'Are you sure you want to delete?')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框9', N'Yakin ingin menghapus?')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框10', N'Deleted')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框10', N'Penghapusan selesai')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框11', N'1. Select the warehouse and the site')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框11', N'1. Pilih gudang dan lokasi proyek')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框12', N'2. Open a material requisition slip')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框12', N'2. Buat slip pengambilan material')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框13', N'3. Tick or click the materials and enter the quantity')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框13', N'3. Centang atau klik material dan masukkan jumlah permintaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框14', N'4. Add them to the slip, then press Done')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框14', N'4. Tambahkan ke slip, lalu tekan Selesai')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框15', N'Please enter the quantity')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框15', N'Silakan masukkan jumlah permintaan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'English', N'對話框16', N'Saved')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H506', N'Indonesian', N'對話框16', N'Tersimpan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'對話框1', N'Review completed')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'對話框1', N'Pemeriksaan selesai')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'English', N'對話框2', N'Please tick the records to review first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H512', N'Indonesian', N'對話框2', N'Silakan centang data yang akan diperiksa terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'對話框1', N'Please enter the CNY buying and selling rates and the IDR rate')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'對話框1', N'Silakan masukkan kurs beli dan jual CNY serta kurs Rupiah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'English', N'對話框2', N'Saved')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H306', N'Indonesian', N'對話框2', N'Tersimpan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'English', N'對話框1', N'Export completed')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H303', N'Indonesian', N'對話框1', N'Ekspor selesai')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'合約報價單', N'合約報價單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'建立合約資料_tc', N'工程合約 / 報價總表')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'工程合約報價明細_tc', N'報價明細表')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'工程合約試算表_tc', N'試算表')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'查詢_bt', N'查詢')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'存檔_tb', N'存檔')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'刪除合約_bt', N'刪除合約')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'合約改版_bt', N'合約改版')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'查閱文件_bt', N'查閱文件')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'合約停止_ch', N'合約停止')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'Label6', N'合約編號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'Label8', N'客戶名稱')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'報價總表存檔_bt', N'報價總表存檔')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'報價明細表存檔_bt', N'報價明細表存檔')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'新增資料2_bt', N'新增資料')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'新增試算表_bt', N'新增試算表')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'繁體中文', N'修改試算表名稱_bt', N'修改試算表名稱')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'合約報價單', N'Contract Quotation')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'建立合約資料_tc', N'Contract / Quotation Summary')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'工程合約報價明細_tc', N'Quotation Details')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'工程合約試算表_tc', N'Trial Sheets')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'查詢_bt', N'Search')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'存檔_tb', N'Save')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'刪除合約_bt', N'Delete Contract')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'合約改版_bt', N'Revise Contract')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'查閱文件_bt', N'View Documents')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'合約停止_ch', N'Contract Stopped')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'Label6', N'Contract No.')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'Label8', N'Customer')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'報價總表存檔_bt', N'Save Summary')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'報價明細表存檔_bt', N'Save Details')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'新增資料2_bt', N'Add Lines')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'新增試算表_bt', N'New Sheet')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'English', N'修改試算表名稱_bt', N'Rename Sheet')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'合約報價單', N'Penawaran Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'建立合約資料_tc', N'Kontrak / Ringkasan Penawaran')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'工程合約報價明細_tc', N'Rincian Penawaran')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'工程合約試算表_tc', N'Lembar Perhitungan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'查詢_bt', N'Cari')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'存檔_tb', N'Simpan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'刪除合約_bt', N'Hapus Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'合約改版_bt', N'Revisi Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'查閱文件_bt', N'Lihat Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'合約停止_ch', N'Kontrak Dihentikan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'Label6', N'Nomor Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'Label8', N'Nama Pelanggan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'報價總表存檔_bt', N'Simpan Ringkasan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'報價明細表存檔_bt', N'Simpan Rincian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'新增資料2_bt', N'Tambah Baris')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'新增試算表_bt', N'Lembar Baru')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H401', N'Indonesian', N'修改試算表名稱_bt', N'Ganti Nama Lembar')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框3', N'採購單存檔後才可列印成詢價單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框4', N'詢價單已匯出至Excel')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框5', N'資料不完整: 需要採購單號、供應商與明細才可退回請購單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框6', N'請勾選要採購的項目，取消勾選要退回請購單的項目')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框7', N'採購單已刪除，全部項目已退回請購單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'繁體中文', N'對話框8', N'未勾選的項目已退回請購單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框3', N'沒有採購單號，不可列印成詢價單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框4', N'詢價單已匯出至Excel')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框7', N'價格漲跌幅(%) 綠色: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框8', N' ~ ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框9', N'，藍色: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'繁體中文', N'對話框10', N'，粉紅色: ≧ ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框3', N'The purchase order can be printed as a quotation request once it is saved')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框3', N'Pesanan pembelian dapat dicetak sebagai permintaan penawaran harga setelah disimpan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框4', N'Quotation request exported to Excel')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框4', N'Permintaan penawaran harga telah diekspor ke Excel')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框5', N'Incomplete data: a purchase order number, supplier and lines are required to return to requisition')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框5', N'Data tidak lengkap: perlu nomor PO, pemasok dan rincian untuk dikembalikan ke permintaan pembelian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框6', N'Tick the items to purchase and untick the items to return to requisition')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框6', N'Centang barang yang akan dibeli dan hapus centang barang yang akan dikembalikan ke permintaan pembelian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框7', N'Purchase order deleted; all items returned to requisition')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框7', N'Pesanan pembelian dihapus; semua barang dikembalikan ke permintaan pembelian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'English', N'對話框8', N'Unticked items returned to requisition')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H214', N'Indonesian', N'對話框8', N'Barang yang tidak dicentang dikembalikan ke permintaan pembelian')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框3', N'No purchase order number: it cannot be printed as a quotation request')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框3', N'Tidak ada nomor PO: tidak dapat dicetak sebagai permintaan penawaran harga')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框4', N'Quotation request exported to Excel')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框4', N'Permintaan penawaran harga telah diekspor ke Excel')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框7', N'Price change (%) green: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框7', N'Perubahan harga (%) hijau: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框8', N' - ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框8', N' - ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框9', N', blue: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框9', N', biru: ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'English', N'對話框10', N', pink: ≥ ')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H205', N'Indonesian', N'對話框10', N', merah muda: ≥ ')
GO
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'對話框1', N'請先選擇介面')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'對話框2', N'請先選擇圖檔')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'對話框3', N'請先選擇要修改圖檔的介面')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'對話框4', N'圖檔修改完成')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'對話框5', N'此介面已有圖檔，請用圖檔修改')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'介面_dgv_介面', N'介面')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'控件_dgv_控件', N'控件')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'內容_dgv_語言', N'語言')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'內容_dgv_內容', N'內容')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'伺服器狀態_dgv_資料庫', N'資料庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'伺服器狀態_dgv_實體檔案', N'實體檔案')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'伺服器狀態_dgv_檔案類', N'檔案類型')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'伺服器狀態_dgv_檔案狀', N'檔案狀態')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'伺服器狀態_dgv_檔案大小', N'檔案大小')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'工程圖片_dgv_工程圖片資料庫', N'資料庫')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'繁體中文', N'工程圖片_dgv_是否鎖定', N'是否可用')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'繁體中文', N'對話框1', N'請先選擇採購單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'繁體中文', N'對話框1', N'請先選擇採購單')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'繁體中文', N'合約號_lb', N'合約號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_項次', N'項次')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_品名', N'品名')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_規格', N'規格')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_備註', N'備註')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_數量', N'數量')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_單位', N'單位')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_單號', N'單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_採購單號', N'採購單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_收貨', N'收貨')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'清單_dgv_選擇', N'選擇')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'繁體中文', N'對話框4', N'請輸入要篩選的採購單號')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'繁體中文', N'對話框1', N'請先選擇合約!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'繁體中文', N'對話框2', N'請先開新附錄合約或選擇附錄合約!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'繁體中文', N'對話框3', N'存檔完成!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'繁體中文', N'對話框4', N'刪除完成!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'對話框1', N'Please choose an interface first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'對話框1', N'Silakan pilih antarmuka terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'對話框2', N'Please choose a picture file first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'對話框2', N'Silakan pilih file gambar terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'對話框3', N'Please choose the interface whose picture to change first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'對話框3', N'Silakan pilih antarmuka yang gambarnya akan diubah terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'對話框4', N'Picture changed')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'對話框4', N'Gambar selesai diubah')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'對話框5', N'This interface already has a picture; use Change Picture')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'對話框5', N'Antarmuka ini sudah memiliki gambar; gunakan Ubah Gambar')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'介面_dgv_介面', N'Interface')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'介面_dgv_介面', N'Antarmuka')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'控件_dgv_控件', N'Control')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'控件_dgv_控件', N'Kontrol')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'內容_dgv_語言', N'Language')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'內容_dgv_語言', N'Bahasa')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'內容_dgv_內容', N'Content')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'內容_dgv_內容', N'Isi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'伺服器狀態_dgv_資料庫', N'Database')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'伺服器狀態_dgv_資料庫', N'Basis Data')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'伺服器狀態_dgv_實體檔案', N'Physical File')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'伺服器狀態_dgv_實體檔案', N'File Fisik')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'伺服器狀態_dgv_檔案類', N'File Type')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'伺服器狀態_dgv_檔案類', N'Jenis File')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'伺服器狀態_dgv_檔案狀', N'File State')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'伺服器狀態_dgv_檔案狀', N'Status File')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'伺服器狀態_dgv_檔案大小', N'File Size (MB)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'伺服器狀態_dgv_檔案大小', N'Ukuran File (MB)')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'工程圖片_dgv_工程圖片資料庫', N'Database')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'工程圖片_dgv_工程圖片資料庫', N'Basis Data')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'English', N'工程圖片_dgv_是否鎖定', N'Available')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H704', N'Indonesian', N'工程圖片_dgv_是否鎖定', N'Tersedia')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'English', N'對話框1', N'Please choose a purchase order first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H208', N'Indonesian', N'對話框1', N'Silakan pilih pesanan pembelian terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'English', N'對話框1', N'Please choose a purchase order first')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H217', N'Indonesian', N'對話框1', N'Silakan pilih pesanan pembelian terlebih dahulu')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'English', N'合約號_lb', N'Contract No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H201', N'Indonesian', N'合約號_lb', N'No Kontrak')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_項次', N'No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_品名', N'Item Name')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_品名', N'Nama Barang')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_規格', N'Spec')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_規格', N'Spesifikasi')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_備註', N'Remarks')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_備註', N'Keterangan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_數量', N'Qty')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_數量', N'Kuantitas')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_單位', N'Unit')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_單位', N'Satuan')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_單號', N'Doc No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_單號', N'No Dokumen')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_採購單號', N'PO No')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_採購單號', N'No PO')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_收貨', N'Received')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_收貨', N'Diterima')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'清單_dgv_選擇', N'Select')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'清單_dgv_選擇', N'Pilih')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'English', N'對話框4', N'Enter the purchase order number to filter by')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H209', N'Indonesian', N'對話框4', N'Masukkan nomor pesanan pembelian untuk disaring')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'English', N'對話框1', N'Please choose a contract first!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'Indonesian', N'對話框1', N'Silakan pilih kontrak terlebih dahulu!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'English', N'對話框2', N'Please open a new appendix contract or choose one first!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'Indonesian', N'對話框2', N'Silakan buka kontrak lampiran baru atau pilih kontrak lampiran terlebih dahulu!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'English', N'對話框3', N'Saved!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'Indonesian', N'對話框3', N'Tersimpan!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'English', N'對話框4', N'Deleted!!')
INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'H403', N'Indonesian', N'對話框4', N'Terhapus!!')
GO
