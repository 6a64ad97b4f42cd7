Partial Module SQL_請採購系統管理

#Region "建築物料請購單"
    ''' <summary>
    ''' Approved requisitions that the signed-in user may see: the applicant is joined to the user
    ''' table, then by 職稱 to the titles that 系統跨部門權限表 grants to gUserName with 授權 = 1. A user with
    ''' no granted row gets an empty list. An approver of N'' means pending and one starting with 作廢
    ''' means voided, so the two NOT LIKE tests leave only approved rows; a NULL approver also fails
    ''' NOT LIKE and is left out.
    ''' </summary>
    Friend Sub SQL_建築物料請購單申請_已核准()
        Call ConnOpen()
        SQL1 = "SELECT      請購單控制表.請購單號 AS [" + 表頭(18) + "], 請購單控制表.申請人 AS [" + 表頭(19) + "], 
                            LEFT(請購單控制表.申請日期, 10) AS [" + 表頭(20) + "], 請購單控制表.核准人 AS [" + 表頭(21) + "], 
                            LEFT(請購單控制表.核准日期, 10) AS [" + 表頭(22) + "], 請購單控制表.需求日期,
                            請購單控制表.合約號 AS [" + 表頭(134) + "], 備註, 乙方, 甲方, 立約日, 序號
                FROM        請購單控制表 INNER JOIN
                            使用者權限管理表 ON 請購單控制表.申請人 = 使用者權限管理表.姓名 INNER JOIN
                                (SELECT 姓名, 帳號, 職稱, 時效, 授權 FROM 系統跨部門權限表
                                  WHERE (姓名 = @姓名) AND (授權 = 1)) AS QQQ ON 使用者權限管理表.職稱 = QQQ.職稱
                WHERE      (請購單控制表.核准人 NOT LIKE N'') AND (請購單控制表.核准人 NOT LIKE N'作廢%') ORDER BY 請購單控制表.請購單號 DESC"
        SQL參數("@姓名", gUserName)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Lines of requisition PA: 21 columns (20 without the picture in low-speed mode).</summary>
    Friend Sub SQL_建築物料請購單核准_請購單清單()
        Call ConnOpen()
        ' 語言 sits in the ON clause, not in WHERE, so a line without a name in the current language
        ' still comes back, with a NULL name. Each join is LEFT OUTER for the same reason: a
        ' missing picture, spec or warehouse leaves NULLs but keeps the line.
        SQL1 = "SELECT      請購單明細表.請購單號, 請購單明細表.項次 AS [" + 表頭(11) + "], 物料編碼庫轉語言.品名 AS [" + 表頭(12) + "], 
                            物料規格表.A1 AS [" + 表頭(13) + "], 請購單明細表.備註 AS [" + 表頭(14) + "], 請購單明細表.數量 AS [" + 表頭(15) + "], 
                            請購單明細表.單位 AS [" + 表頭(16) + "], 倉儲分區控制表.倉名 AS [" + 表頭(17) + "], 請購單明細表.群組碼, 
                            請購單明細表.群組原則, 請購單明細表.料號, 物料資訊控制表.規格庫抬頭指定, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 
                            物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 物料資訊控制表.規格庫編號" + If(低網速模式, "", ", 物料圖庫.圖檔") + "
                FROM        請購單明細表 LEFT OUTER JOIN 物料圖庫 ON 請購單明細表.群組碼 = 物料圖庫.群組碼 AND 請購單明細表.群組原則 = 物料圖庫.料號原則 
                            LEFT OUTER JOIN 物料編碼庫轉語言 ON 請購單明細表.群組碼 = 物料編碼庫轉語言.群組碼 AND 請購單明細表.群組原則 = 物料編碼庫轉語言.料號原則 
                                        AND 物料編碼庫轉語言.語言 = @語言
                            LEFT OUTER JOIN 物料資訊控制表 ON 請購單明細表.群組原則 = 物料資訊控制表.料號原則 
                            LEFT OUTER JOIN 物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 
                            LEFT OUTER JOIN 倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號
                WHERE      (請購單明細表.請購單號 = @請購單號) ORDER BY 請購單明細表.項次"
        ' Parameters are added by name, so the order of these calls need not follow their order in
        ' the SQL text.
        SQL參數("@語言", 系統語言)
        SQL參數("@請購單號", PA)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' ISNULL turns each missing part of applicant PA1's organisation into an empty string, so a
    ''' reader of the row gets text rather than DBNull.
    ''' </summary>
    Friend Sub SQL_請購單審核_申請人資料()
        Call ConnOpen()
        SQL1 = "SELECT ISNULL(部門, N'') AS 部門, ISNULL(課別, N'') AS 課別, ISNULL(組別, N'') AS 組別, ISNULL(級別, N'') AS 級別 FROM 使用者權限管理表 WHERE 姓名 = @姓名"
        SQL參數("@姓名", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Approving writes approver PA1 and date DTP. A non-empty approver is what moves the
    ''' requisition out of the pending state that the edit and delete statements below require.
    ''' </summary>
    Friend Sub SQL_建築物料請購單核准_請購單核准()
        Call ConnOpen()
        SQL1 = "UPDATE 請購單控制表 SET 核准人 = @核准人, 核准日期 = @核准日期 WHERE 請購單號 = @請購單號"
        SQL參數("@核准人", PA1)
        SQL參數("@核准日期", DTP)
        SQL參數("@請購單號", PA)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Voiding uses the same columns as approval, writing "作廢-" and the current user name. That
    ''' value is non-empty and starts with 作廢, so every list that filters on NOT LIKE N'作廢%' drops
    ''' it and every LIKE N'作廢%' list picks it up.
    ''' </summary>
    Friend Sub SQL_建築物料請購單核准_請購單作廢()
        Call ConnOpen()
        SQL1 = "UPDATE 請購單控制表 SET 核准人 = @核准人, 核准日期 = @核准日期 WHERE 請購單號 = @請購單號"
        SQL參數("@核准人", "作廢-" & gUserName)
        SQL參數("@核准日期", DTP)
        SQL參數("@請購單號", PA)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Returns the number itself when requisition PA1 already exists and no row otherwise, so a
    ''' candidate number can be tested before it is used.
    ''' </summary>
    Friend Sub SQL_請購單控制表_單號查詢()
        Call ConnOpen()
        SQL1 = "SELECT 請購單號 FROM 請購單控制表 WHERE 請購單號 = @請購單號"
        SQL參數("@請購單號", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' The head row starts pending: 核准人 and 核准日期 are empty strings and 轉採 is 0. This is the exact
    ''' state that the edit and delete statements match on and that the approved lists leave out.
    ''' </summary>
    Friend Sub SQL_請購單控制表_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 需求日期, 合約號, 備註, 乙方, 甲方, 立約日, 序號, 轉採)
                VALUES (@請購單號, @申請人, @申請日期, N'', N'', @需求日期, @合約號, @備註, @乙方, @甲方, @立約日, @序號, 0)"
        SQL參數("@請購單號", PA1)
        SQL參數("@申請人", gUserName)
        SQL參數("@申請日期", DTP)
        SQL參數("@需求日期", DTP2)
        SQL參數("@合約號", PA2)
        SQL參數("@備註", PA3)
        SQL參數("@乙方", PA4)
        SQL參數("@甲方", PA5)
        SQL參數("@立約日", PA6)
        SQL參數("@序號", PA7)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' The edit applies only while 核准人 is still N''. For an approved or voided requisition it
    ''' updates zero rows and reports nothing.
    ''' </summary>
    Friend Sub SQL_請購單控制表_修改()
        Call ConnOpen()
        SQL1 = "UPDATE 請購單控制表 SET 需求日期 = @需求日期, 合約號 = @合約號, 備註 = @備註 WHERE 請購單號 = @請購單號 AND 核准人 = N''"
        SQL參數("@需求日期", DTP2)
        SQL參數("@合約號", PA2)
        SQL參數("@備註", PA3)
        SQL參數("@請購單號", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' One batch with two statements: all detail lines of PA1 are removed first, then the head row,
    ''' and the head row only while it is still pending.
    ''' </summary>
    Friend Sub SQL_請購單控制表_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 請購單明細表 WHERE 請購單號 = @請購單號; DELETE FROM 請購單控制表 WHERE 請購單號 = @請購單號 AND 核准人 = N''"
        SQL參數("@請購單號", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' 已採購 starts at 0, so a new line is offered when an order is built from this requisition (mode
    ''' A of 建築物料採購單生成_明細).
    ''' </summary>
    Friend Sub SQL_請購單明細表_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 請購單明細表 (請購單號, 項次, 料號, 群組碼, 群組原則, 數量, 單位, 備註, 用途, 已採購)
                VALUES (@請購單號, @項次, @料號, @群組碼, @群組原則, @數量, @單位, @備註, @用途, 0)"
        SQL參數("@請購單號", PA1)
        SQL參數("@項次", PA2)
        SQL參數("@料號", PA3)
        SQL參數("@群組碼", PA4)
        SQL參數("@群組原則", PA5)
        SQL參數("@數量", NU1)
        SQL參數("@單位", PA6)
        SQL參數("@備註", PA7)
        SQL參數("@用途", PA8)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Copies every line of requisition PA under new number PA1 and keeps each item number, but
    ''' resets 已採購 to 0 so the copies can be ordered again. A source with no lines inserts nothing,
    ''' and the head row of PA1 has to be written by its own call.
    ''' </summary>
    Friend Sub SQL_請購單明細表_複製()
        Call ConnOpen()
        SQL1 = "INSERT INTO 請購單明細表 (請購單號, 項次, 料號, 群組碼, 群組原則, 數量, 單位, 備註, 用途, 已採購)
                SELECT @新單號, 項次, 料號, 群組碼, 群組原則, 數量, 單位, 備註, 用途, 0 FROM 請購單明細表 WHERE 請購單號 = @請購單號"
        SQL參數("@新單號", PA1)
        SQL參數("@請購單號", PA)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Setting 轉採 to 1 removes the requisition from the list of approved requisitions waiting for
    ''' an order, which accepts only 0 or NULL.
    ''' </summary>
    Friend Sub SQL_請購單控制表_轉採修改()
        Call ConnOpen()
        SQL1 = "UPDATE 請購單控制表 SET 轉採 = 1 WHERE 請購單號 = @請購單號"
        SQL參數("@請購單號", PA6)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' The line is found by requisition PA2 and item number PA3. CBool accepts a text such as
    ''' "True", "False" or a number; other text raises an InvalidCastException before the command is
    ''' sent.
    ''' </summary>
    Friend Sub SQL_請購單明細表_轉採修改()
        Call ConnOpen()
        SQL1 = "UPDATE 請購單明細表 SET 已採購 = @已採購 WHERE 請購單號 = @請購單號 AND 項次 = @項次"
        SQL參數("@已採購", CBool(PA9))
        SQL參數("@請購單號", PA2)
        SQL參數("@項次", PA3)
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "建築物料採購單"
    ''' <summary>Approved requisitions not yet turned into an order; 用途 is the contract and 倉名 the first line's warehouse.</summary>
    Friend Sub SQL_建築物料採購單生成_請購()
        ' The correlated subquery takes the warehouse of the line with the lowest item number. It
        ' yields NULL when the requisition has no lines or its first line's 用途 matches no
        ' warehouse. 轉採 NULL counts as not yet converted.
        Call ConnOpen()
        SQL1 = "SELECT 請購單控制表.請購單號 AS [" + 表頭(18) + "], 請購單控制表.申請人 AS [" + 表頭(19) + "], LEFT(請購單控制表.申請日期, 10) AS 申請日期,
                       請購單控制表.核准人, LEFT(請購單控制表.核准日期, 10) AS 核准日期, 請購單控制表.合約號 AS 用途,
                       (SELECT TOP (1) 倉儲分區控制表.倉名 FROM 請購單明細表 INNER JOIN 倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號
                         WHERE 請購單明細表.請購單號 = 請購單控制表.請購單號 ORDER BY 請購單明細表.項次) AS 倉名
                FROM 請購單控制表
                WHERE (請購單控制表.核准人 NOT LIKE N'') AND (請購單控制表.核准人 NOT LIKE N'作廢%') AND (請購單控制表.轉採 = 0 OR 請購單控制表.轉採 IS NULL)
                ORDER BY 請購單控制表.請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Orders not yet approved, in the 21-column layout of 採購單控制表 that the forms read by index.</summary>
    Friend Sub SQL_建築物料採購單生成_採購()
        ' Pending here means 核准 is empty or NULL; the approved list below excludes both. The 21
        ' columns follow the same order as the INSERT in 控制表_新增.
        Call ConnOpen()
        SQL1 = "SELECT 採購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 採購單控制表 WHERE (核准 = N'' OR 核准 IS NULL) ORDER BY 採購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Approved means a non-empty 核准 that does not start with 作廢; NULL fails both NOT LIKE tests
    ''' and is left out.
    ''' </summary>
    Friend Sub SQL_建築物料採購單一覽表_已核准()
        Call ConnOpen()
        SQL1 = "SELECT 採購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 採購單控制表 WHERE (核准 NOT LIKE N'') AND (核准 NOT LIKE N'作廢%') ORDER BY 採購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Only orders whose 核准 begins with 作廢 are listed, the marker that the voided lists test for.
    ''' </summary>
    Friend Sub SQL_建築物料採購單一覽表_已作廢()
        Call ConnOpen()
        SQL1 = "SELECT 採購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 採購單控制表 WHERE (核准 LIKE N'作廢%') ORDER BY 採購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Order lines (mode B, 採購單號 PA2) or the lines of requisition PA1 (mode A, PA2 empty), in one layout:
    ''' column 9 is the amount, 表頭(28) the convert flag, KEY the requisition, OUP the reference price.
    ''' </summary>
    Friend Sub SQL_建築物料採購單生成_明細()
        ' Both modes share the select fragment, the joins and the @語言 parameter. The subquery in
        ' mode A renames 群組原則 to 料號原則 so the same join text fits the requisition lines as well as
        ' the order lines.
        Call ConnOpen()
        ' Low-speed mode drops the picture, so the last column of the row (Image) exists only when
        ' 低網速模式 is False.
        Dim 圖 As String = If(低網速模式, "", ", 物料圖庫.圖檔 AS Image")
        Dim 共用 As String = "ISNULL(物料編碼庫轉語言.品名, N'') AS [" + 表頭(12) + "], ISNULL(物料規格表.A1, N'') AS [" + 表頭(13) + "], 明細.備註 AS [" + 表頭(14) + "], 明細.數量 AS [" + 表頭(15) + "], 
                       明細.單位 AS [" + 表頭(16) + "], "
        Dim 連結 As String = " LEFT OUTER JOIN 物料圖庫 ON 明細.群組碼 = 物料圖庫.群組碼 AND 明細.料號原則 = 物料圖庫.料號原則
                       LEFT OUTER JOIN 物料編碼庫轉語言 ON 明細.群組碼 = 物料編碼庫轉語言.群組碼 AND 明細.料號原則 = 物料編碼庫轉語言.料號原則 AND 物料編碼庫轉語言.語言 = @語言
                       LEFT OUTER JOIN 物料規格表 ON 明細.料號 = 物料規格表.料號 "
        ' An empty PA2 means no order exists yet and the lines come from requisition PA1.
        ' Otherwise the saved lines of order PA2 are read and PA1 is not used.
        If PA2 = "" Then
            ' Mode A fills unit price, amount and OUP with 0 and the convert flag with False, and
            ' lists only lines whose 已採購 is 0 or NULL. A line already put on another order
            ' therefore no longer appears. The contract comes from the requisition head.
            SQL1 = "SELECT 明細.請購單號 AS 採購單號, 明細.項次 AS [" + 表頭(11) + "], 請購單控制表.合約號 AS [" + 表頭(134) + "], " + 共用 + "
                           CAST(0 AS float) AS [" + 表頭(26) + "], CAST(0 AS float) AS [" + 表頭(27) + "], CAST(0 AS bit) AS [" + 表頭(28) + "], 明細.群組碼, 明細.料號原則, 明細.料號,
                           明細.項次, 明細.請購單號 AS [" + 表頭(18) + "], 明細.請購單號 AS [KEY], CAST(0 AS float) AS OUP, N'' AS [SP%], 請購單控制表.申請人 AS [" + 表頭(19) + "]" + 圖 + "
                    FROM (SELECT 請購單號, 項次, 料號, 群組碼, 群組原則 AS 料號原則, 數量, 單位, 備註, 已採購 FROM 請購單明細表) AS 明細
                           INNER JOIN 請購單控制表 ON 明細.請購單號 = 請購單控制表.請購單號" + 連結 + "
                    WHERE 明細.請購單號 = @單號 AND (明細.已採購 = 0 OR 明細.已採購 IS NULL) ORDER BY 明細.項次"
            SQL參數("@單號", PA1)
        Else
            ' Mode B computes the amount per line, e.g. 3 units at 12.5 give 37.5, and sets the
            ' flag to True. OUP repeats the stored unit price and the contract comes from the
            ' order line.
            SQL1 = "SELECT 明細.採購單號, 明細.項次 AS [" + 表頭(11) + "], 明細.合約號 AS [" + 表頭(134) + "], " + 共用 + "
                           明細.單價 AS [" + 表頭(26) + "], 明細.數量 * 明細.單價 AS [" + 表頭(27) + "], CAST(1 AS bit) AS [" + 表頭(28) + "], 明細.群組碼, 明細.料號原則, 明細.料號,
                           明細.項次, 明細.請購單號 AS [" + 表頭(18) + "], 明細.請購單號 AS [KEY], 明細.單價 AS OUP, N'' AS [SP%], 明細.申請人 AS [" + 表頭(19) + "]" + 圖 + "
                    FROM 採購單明細表 AS 明細" + 連結 + "
                    WHERE 明細.採購單號 = @單號 ORDER BY 明細.項次"
            SQL參數("@單號", PA2)
        End If
        ' Added after the branch because both query texts reach @語言 through the shared join
        ' fragment.
        SQL參數("@語言", 系統語言)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Print lines of order 採購單號 (PA10) with labels in the print language PA20: 27 columns with Image.</summary>
    Friend Sub SQL_建築物料採購單一覽表_明細()
        ' Unlike the screen queries, this one takes the language from PA20, not 系統語言, and always
        ' includes the picture whatever 低網速模式 holds.
        Call ConnOpen()
        SQL1 = "SELECT      採購單明細表.採購單號, 採購單明細表.項次 AS [" + 表頭(11) + "], 採購單明細表.合約號 AS [" + 表頭(134) + "], 物料編碼庫轉語言.品名 AS [" + 表頭(12) + "], 
                            物料規格表.A1 AS [" + 表頭(13) + "], 採購單明細表.備註 AS [" + 表頭(14) + "], 採購單明細表.數量 AS [" + 表頭(15) + "], 
                            採購單明細表.單位 AS [" + 表頭(16) + "], 採購單明細表.單價 AS [" + 表頭(26) + "], 
                            採購單明細表.數量 * 採購單明細表.單價 AS [" + 表頭(27) + "], 採購單明細表.群組碼, 採購單明細表.料號原則, 採購單明細表.料號, 
                            物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 
                            物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定, 採購單明細表.請購單號 AS [KEY], 採購單明細表.申請人 AS [" + 表頭(19) + "],
                            採購單明細表.項次 AS 項次01, 物料規格表.圖檔編號, 物料圖庫.圖檔 AS Image
                FROM        採購單明細表 LEFT OUTER JOIN 物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 採購單明細表.料號原則 = 物料圖庫.料號原則 
                            LEFT OUTER JOIN 物料編碼庫轉語言 ON 採購單明細表.群組碼 = 物料編碼庫轉語言.群組碼 AND 採購單明細表.料號原則 = 物料編碼庫轉語言.料號原則 
                                        AND 物料編碼庫轉語言.語言 = @語言
                            LEFT OUTER JOIN 物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 
                            LEFT OUTER JOIN 物料規格表 ON 採購單明細表.料號 = 物料規格表.料號
                WHERE      (採購單明細表.採購單號 = @採購單號) ORDER BY 採購單明細表.項次"
        SQL參數("@語言", PA20)
        SQL參數("@採購單號", PA10)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Returns order number PA1 when it already exists and no row otherwise.
    ''' </summary>
    Friend Sub SQL_採購單控制表_單號最後一筆()
        Call ConnOpen()
        SQL1 = "SELECT 採購單號 FROM 採購單控制表 WHERE 採購單號 = @採購單號"
        SQL參數("@採購單號", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Purchase orders and sample orders share one INSERT that differs only in table and number
    ''' column.
    ''' </summary>
    Friend Sub SQL_採購單控制表_新增()
        控制表_新增("採購單控制表", "採購單號")
    End Sub

    ''' <summary>The head row of a purchase order (採購單控制表) or a sample order (樣品採購單控制表, numbered in 單號欄) from PA1-PA8, DTP2, BL1 and DTP.</summary>
    Private Sub 控制表_新增(ByVal 表 As String, ByVal 單號欄 As String)
        Call ConnOpen()
        ' Only the table and number column are spliced into the text; both come from the two fixed
        ' calls above. 核准 and the checker, signature and first-approval fields start as N'', which
        ' puts the new order in the pending list that tests 核准 = N''.
        SQL1 = "INSERT INTO " & 表 & " (" & 單號欄 & ", 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                                          DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號)
                VALUES (@單號, @供應商編號, @需求日期, @使用地點, N'', N'', @詢價員, @尋價日期, @請購單號, N'', N'', N'', N'',
                        @DISC, @稅, @PPN, N'', N'', @採購員, @採購日期, N'')"
        SQL參數("@單號", PA1)
        SQL參數("@供應商編號", PA2)
        SQL參數("@需求日期", DTP2)
        SQL參數("@使用地點", PA3)
        SQL參數("@詢價員", PA4)
        SQL參數("@尋價日期", PA5)
        SQL參數("@請購單號", PA6)
        ' Val reads only the leading number: "5%" gives 5, "1,000" gives 1, and an empty or
        ' non-numeric text gives 0. The same holds for PA8 below.
        SQL參數("@DISC", Val(PA7))
        SQL參數("@稅", BL1)
        SQL參數("@PPN", Val(PA8))
        SQL參數("@採購員", gUserName)
        SQL參數("@採購日期", DTP)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' INSERT … SELECT takes 合約號 and 申請人 from the head row of requisition PA2. If PA2 names no
    ''' requisition, zero rows are inserted.
    ''' </summary>
    Friend Sub SQL_採購單明細表_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 採購單明細表 (採購單號, 項次, 請購單號, 合約號, 品名, 規格, 備註, 數量, 單位, 單價, 群組碼, 料號原則, 料號, 申請人, 已收貨, 已入庫)
                SELECT @採購單號, @項次, @請購單號, 合約號, @品名, @規格, @備註, @數量, @單位, @單價, @群組碼, @料號原則, @料號, 申請人, 0, 0
                FROM 請購單控制表 WHERE 請購單號 = @請購單號"
        SQL參數("@採購單號", PA1)
        SQL參數("@項次", PA3)
        SQL參數("@請購單號", PA2)
        SQL參數("@品名", PA4)
        SQL參數("@規格", PA5)
        SQL參數("@備註", PA6)
        SQL參數("@數量", NU1)
        SQL參數("@單位", PA8)
        SQL參數("@單價", Val(PA10))
        SQL參數("@群組碼", PA11)
        SQL參數("@料號原則", PA12)
        SQL參數("@料號", PA13)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_採購單明細表_修改()
        Call ConnOpen()
        ' A line is matched by order, source requisition and item number, so all three must be the
        ' stored values, which the detail query returns as KEY and 項次.
        SQL1 = "UPDATE 採購單明細表 SET 備註 = @備註, 單價 = @單價, 數量 = @數量, 單位 = @單位
                WHERE (採購單號 = @採購單號) AND (請購單號 = @請購單號) AND (項次 = @項次)"
        SQL參數("@備註", PA6)
        SQL參數("@單價", Val(PA7))
        SQL參數("@數量", Val(PA8))
        SQL參數("@單位", PA9)
        SQL參數("@採購單號", PA5)
        SQL參數("@請購單號", PA4)
        SQL參數("@項次", PA10)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' The order number comes straight from the 採購單號_tb text box of the 採購單編輯 form, not from a PA
    ''' variable. The shared connection is closed once the command has run.
    ''' </summary>
    Friend Sub SQL_採購單供應商_清空()
        Call ConnOpen()
        SQL1 = "UPDATE 採購單控制表 SET 供應商編號 = N'' WHERE 採購單號 = @採購單號"
        SQL參數("@採購單號", My.Forms.採購單編輯.採購單號_tb.Text)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    ''' <summary>Latest price of each part bought from supplier PA14, newest order first.</summary>
    Friend Sub SQL_物料最新單價查詢()
        ' Returns every line with a positive price bought from supplier PA14, not one row per
        ' part. Because the highest order number comes first, the first row met for a part carries
        ' its latest price.
        Call ConnOpen()
        SQL1 = "SELECT 採購單明細表.料號, 採購單明細表.單價, 採購單明細表.採購單號
                FROM 採購單明細表 INNER JOIN 採購單控制表 ON 採購單明細表.採購單號 = 採購單控制表.採購單號
                WHERE (採購單控制表.供應商編號 = @供應商編號) AND (採購單明細表.單價 > 0)
                ORDER BY 採購單明細表.採購單號 DESC"
        SQL參數("@供應商編號", PA14)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Price history of part PA: column 3 is the price, X axis the contract.</summary>
    Friend Sub SQL_料號比對價格()
        ' Ascending order numbers give the price history in numbering order. The LEFT join keeps
        ' lines whose supplier code is not in 供應商資料表, with a NULL company name.
        Call ConnOpen()
        SQL1 = "SELECT 採購單明細表.採購單號 AS [" + 表頭(24) + "], 供應商資料表.公司名, 採購單明細表.合約號 AS [" + 表頭(134) + "], 採購單明細表.單價 AS [" + 表頭(26) + "]
                FROM 採購單明細表 INNER JOIN 採購單控制表 ON 採購單明細表.採購單號 = 採購單控制表.採購單號
                     LEFT OUTER JOIN 供應商資料表 ON 採購單控制表.供應商編號 = 供應商資料表.供應商編碼
                WHERE (採購單明細表.料號 = @料號) AND (採購單明細表.單價 > 0) ORDER BY 採購單明細表.採購單號"
        SQL參數("@料號", PA)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Categories in the current language, ordered by their 編碼.
    ''' </summary>
    Friend Sub SQL_供應商類別_下拉清單()
        Call ConnOpen()
        SQL1 = "SELECT 類別 FROM 供應商類別管理 WHERE 語言 = @語言 ORDER BY 編碼"
        SQL參數("@語言", 系統語言)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Reverse lookup from category text PA20 to its 編碼.
    ''' </summary>
    Friend Sub SQL_供應商類別管理_查詢()
        Call ConnOpen()
        SQL1 = "SELECT 編碼 FROM 供應商類別管理 WHERE 類別 = @類別"
        SQL參數("@類別", PA20)
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "建築物料來料驗收"
    ''' <summary>
    ''' An approved order stays in this list while at least one of its lines has 已收貨 0 or NULL, and
    ''' drops out once every line is received.
    ''' </summary>
    Friend Sub SQL_建築物料來料驗收與指定入庫_已核准()
        Call ConnOpen()
        SQL1 = "SELECT 採購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 採購單控制表 WHERE (核准 NOT LIKE N'') AND (核准 NOT LIKE N'作廢%')
                     AND EXISTS (SELECT 1 FROM 採購單明細表 WHERE 採購單明細表.採購單號 = 採購單控制表.採購單號 AND (已收貨 = 0 OR 已收貨 IS NULL))
                ORDER BY 採購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Lines of order PA1 still to be received; 表頭(25) is the receive tick.</summary>
    Friend Sub SQL_建築物料來料驗收_明細()
        ' The tick column always starts False; only lines not yet received come back, so a
        ' received line vanishes on the next load.
        Call ConnOpen()
        SQL1 = "SELECT 採購單明細表.採購單號 AS [" + 表頭(18) + "], 採購單明細表.項次 AS [" + 表頭(11) + "], 物料編碼庫轉語言.品名 AS [" + 表頭(12) + "], 
                       物料規格表.A1 AS [" + 表頭(13) + "], 採購單明細表.備註 AS [" + 表頭(14) + "], 採購單明細表.數量 AS [" + 表頭(15) + "], 
                       採購單明細表.單位 AS [" + 表頭(16) + "], CAST(0 AS bit) AS [" + 表頭(25) + "], 採購單明細表.群組碼, 採購單明細表.料號原則, 採購單明細表.料號
                FROM 採購單明細表 LEFT OUTER JOIN 物料編碼庫轉語言 ON 採購單明細表.群組碼 = 物料編碼庫轉語言.群組碼 AND 採購單明細表.料號原則 = 物料編碼庫轉語言.料號原則 
                            AND 物料編碼庫轉語言.語言 = @語言
                     LEFT OUTER JOIN 物料規格表 ON 採購單明細表.料號 = 物料規格表.料號
                WHERE (採購單明細表.採購單號 = @採購單號) AND (採購單明細表.已收貨 = 0 OR 採購單明細表.已收貨 IS NULL) ORDER BY 採購單明細表.項次"
        SQL參數("@語言", 系統語言)
        SQL參數("@採購單號", PA1)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Setting 已收貨 to 1 with the receiver and date moves the line out of the receiving list and
    ''' into the not-yet-stored list.
    ''' </summary>
    Friend Sub SQL_採購單明細表_收貨()
        Call ConnOpen()
        SQL1 = "UPDATE 採購單明細表 SET 已收貨 = 1, 收貨人 = @收貨人, 收貨日期 = @收貨日期 WHERE 採購單號 = @採購單號 AND 項次 = @項次"
        SQL參數("@收貨人", gUserName)
        SQL參數("@收貨日期", DTP)
        SQL參數("@採購單號", PA1)
        SQL參數("@項次", PA2)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Received lines not yet in a warehouse-entry request; PA14 is an extra WHERE fragment built by the form
    ''' (quotes doubled there). 表頭(44) is the select tick, column 13 the picture number, 15 the picture.
    ''' </summary>
    Friend Sub SQL_建築物料來料驗收與指定入庫_未入庫()
        ' The warehouse is found through the requisition line with the same requisition number and
        ' item number, so it relies on an order line keeping the item number of its source line.
        ' In low-speed mode the picture column is missing and A2 moves into its position.
        Call ConnOpen()
        ' PA14 is appended after the fixed conditions, so it must be empty or begin with AND.
        SQL1 = "SELECT CAST(0 AS bit) AS [" + 表頭(44) + "], 採購單明細表.採購單號 AS [" + 表頭(18) + "], 採購單明細表.項次 AS [" + 表頭(11) + "], 
                       物料編碼庫轉語言.品名 AS [" + 表頭(12) + "], 物料規格表.A1 AS [" + 表頭(13) + "], 採購單明細表.備註 AS [" + 表頭(14) + "], 
                       採購單明細表.數量 AS [" + 表頭(15) + "], 採購單明細表.單位 AS [" + 表頭(16) + "], 採購單明細表.群組碼, 採購單明細表.料號原則, 
                       採購單明細表.料號, 請購單明細表.用途 AS 倉名編號, 倉儲分區控制表.倉級, 倉儲分區控制表.倉名, 採購單明細表.請購單號" + If(低網速模式, "", ", 物料圖庫.圖檔") + ",
                       物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 
                       物料資訊控制表.規格庫編號, 物料資訊控制表.規格庫抬頭指定
                FROM 採購單明細表 LEFT OUTER JOIN 請購單明細表 ON 採購單明細表.請購單號 = 請購單明細表.請購單號 AND 採購單明細表.項次 = 請購單明細表.項次
                     LEFT OUTER JOIN 倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號
                     LEFT OUTER JOIN 物料圖庫 ON 採購單明細表.群組碼 = 物料圖庫.群組碼 AND 採購單明細表.料號原則 = 物料圖庫.料號原則 
                     LEFT OUTER JOIN 物料編碼庫轉語言 ON 採購單明細表.群組碼 = 物料編碼庫轉語言.群組碼 AND 採購單明細表.料號原則 = 物料編碼庫轉語言.料號原則 
                            AND 物料編碼庫轉語言.語言 = @語言
                     LEFT OUTER JOIN 物料資訊控制表 ON 採購單明細表.料號原則 = 物料資訊控制表.料號原則 
                     LEFT OUTER JOIN 物料規格表 ON 採購單明細表.料號 = 物料規格表.料號
                WHERE (採購單明細表.已收貨 = 1) AND (採購單明細表.已入庫 = 0 OR 採購單明細表.已入庫 IS NULL) " + PA14 + "
                ORDER BY 採購單明細表.採購單號, 採購單明細表.項次"
        SQL參數("@語言", 系統語言)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Puts one received line into warehouse-entry request PA1 (倉儲明細表) and marks it stored.</summary>
    Friend Sub SQL_倉儲明細表_採購入庫新增()
        ' One batch with two statements: a warehouse line is added with 出庫 0 and empty 審核人 and
        ' 審核日期, then the order line PA3 / PA4 gets 已入庫 = 1 and the request number. Once 已入庫 is 1
        ' the line leaves the not-yet-stored list.
        Call ConnOpen()
        SQL1 = "INSERT INTO 倉儲明細表 (執行單號, 料號, 入庫, 出庫, 倉級, 倉名編號, 備註, 使用位置, 申請人, 申請日期, 審核人, 審核日期)
                VALUES (@執行單號, @料號, @入庫, 0, @倉級, @倉名編號, @備註, @使用位置, @申請人, @申請日期, N'', N'');
                UPDATE 採購單明細表 SET 已入庫 = 1, 指定入庫單號 = @執行單號 WHERE 採購單號 = @採購單號 AND 項次 = @項次"
        SQL參數("@執行單號", PA1)
        SQL參數("@料號", PA2)
        SQL參數("@入庫", NU1)
        SQL參數("@倉級", PA5)
        SQL參數("@倉名編號", PA6)
        SQL參數("@備註", PA7)
        SQL參數("@使用位置", PA8)
        SQL參數("@申請人", gUserName)
        SQL參數("@申請日期", DTP)
        SQL參數("@採購單號", PA3)
        SQL參數("@項次", PA4)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Lines of request PA1, ordered by part number; group code and rule come from 物料規格表 and are
    ''' NULL for a part not found there.
    ''' </summary>
    Friend Sub SQL_倉儲明細表_指定入庫清單()
        Call ConnOpen()
        SQL1 = "SELECT 倉儲明細表.執行單號, 倉儲明細表.料號, 倉儲明細表.入庫, 倉儲明細表.使用位置, 倉儲明細表.備註, 物料規格表.群組碼, 物料規格表.料號原則
                FROM 倉儲明細表 LEFT OUTER JOIN 物料規格表 ON 倉儲明細表.料號 = 物料規格表.料號
                WHERE 倉儲明細表.執行單號 = @執行單號 ORDER BY 倉儲明細表.料號"
        SQL參數("@執行單號", PA1)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Approved order lines of part PA that have not arrived yet.</summary>
    Friend Sub SQL_建築物料來料驗收_無料明細()
        ' Sorting by 需求日期 puts the earliest need first.
        Call ConnOpen()
        SQL1 = "SELECT 採購單明細表.採購單號, 採購單明細表.項次, 採購單明細表.數量, 採購單明細表.單位, 採購單控制表.需求日期, 採購單控制表.使用地點
                FROM 採購單明細表 INNER JOIN 採購單控制表 ON 採購單明細表.採購單號 = 採購單控制表.採購單號
                WHERE (採購單明細表.料號 = @料號) AND (採購單控制表.核准 NOT LIKE N'') AND (採購單控制表.核准 NOT LIKE N'作廢%')
                      AND (採購單明細表.已收貨 = 0 OR 採購單明細表.已收貨 IS NULL)
                ORDER BY 採購單控制表.需求日期"
        SQL參數("@料號", PA)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Lists only requests whose number appears as 指定入庫單號 on some order line, i.e. those made from
    ''' receipts. Only lines without a reviewer count: a request with 3 lines, one of them reviewed,
    ''' shows 筆數 2, and it leaves the list once all are reviewed.
    ''' </summary>
    Friend Sub SQL_倉儲明細表_指定入庫申請單()
        Call ConnOpen()
        SQL1 = "SELECT 執行單號, MIN(申請日期) AS 申請日期, COUNT(*) AS 筆數 FROM 倉儲明細表
                WHERE 執行單號 IN (SELECT 指定入庫單號 FROM 採購單明細表) AND (審核人 = N'' OR 審核人 IS NULL)
                GROUP BY 執行單號 ORDER BY 執行單號 DESC"
        Call CmdSet_For_DGV()
    End Sub
#End Region

#Region "行政物料(樣品)請購單與採購單"
    ''' <summary>
    ''' Same permission join and approval test as the building-material list. 項數 counts lines, and
    ''' 數量 is their total quantity, which is NULL for a requisition with no lines.
    ''' </summary>
    Friend Sub SQL_行政物料請購單申請_已核准()
        Call ConnOpen()
        SQL1 = "SELECT   樣品請購單控制表.請購單號 AS [" + 表頭(18) + "], 樣品請購單控制表.申請人 AS [" + 表頭(19) + "], LEFT(樣品請購單控制表.申請日期, 10) AS [" + 表頭(20) + "], 
                         樣品請購單控制表.核准人 AS [" + 表頭(21) + "], LEFT(樣品請購單控制表.核准日期, 10) AS [" + 表頭(22) + "], 樣品請購單控制表.轉採,
                         (SELECT COUNT(*) FROM 樣品請購單明細表 WHERE 樣品請購單明細表.請購單號 = 樣品請購單控制表.請購單號) AS 項數,
                         (SELECT SUM(數量) FROM 樣品請購單明細表 WHERE 樣品請購單明細表.請購單號 = 樣品請購單控制表.請購單號) AS 數量
                FROM     樣品請購單控制表 INNER JOIN 使用者權限管理表 ON 樣品請購單控制表.申請人 = 使用者權限管理表.姓名 INNER JOIN
                                (SELECT 姓名, 帳號, 職稱, 時效, 授權 FROM 系統跨部門權限表
                                  WHERE (姓名 = @姓名) AND (授權 = 1)) AS QQQ ON 使用者權限管理表.職稱 = QQQ.職稱 
                WHERE   (樣品請購單控制表.核准人 NOT LIKE N'') AND (樣品請購單控制表.核准人 NOT LIKE N'作廢%')
                ORDER BY 樣品請購單控制表.請購單號 DESC"
        SQL參數("@姓名", gUserName)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Sample lines keep name and spec as text, so no material tables are joined.
    ''' </summary>
    Friend Sub SQL_行政物料請購單一覽表_請購明細()
        Call ConnOpen()
        SQL1 = "SELECT 請購單號, 項次 AS [" + 表頭(11) + "], 品名 AS [" + 表頭(12) + "], 規格 AS [" + 表頭(13) + "], 備註 AS [" + 表頭(14) + "], 
                       數量 AS [" + 表頭(15) + "], 單位 AS [" + 表頭(16) + "], 用途 AS [" + 表頭(17) + "]
                FROM 樣品請購單明細表 WHERE 請購單號 = @請購單號 ORDER BY 項次"
        SQL參數("@請購單號", PA)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Approved sample requisitions with 轉採 0 or NULL, i.e. not yet on an order.
    ''' </summary>
    Friend Sub SQL_行政物料採購單生成_請購()
        Call ConnOpen()
        SQL1 = "SELECT 請購單號 AS [" + 表頭(18) + "], 申請人 AS [" + 表頭(19) + "], LEFT(申請日期, 10) AS 申請日期,
                       核准人, LEFT(核准日期, 10) AS 核准日期, 轉採,
                       (SELECT COUNT(*) FROM 樣品請購單明細表 WHERE 樣品請購單明細表.請購單號 = 樣品請購單控制表.請購單號) AS 項數,
                       (SELECT SUM(數量) FROM 樣品請購單明細表 WHERE 樣品請購單明細表.請購單號 = 樣品請購單控制表.請購單號) AS 數量
                FROM 樣品請購單控制表
                WHERE (核准人 NOT LIKE N'') AND (核准人 NOT LIKE N'作廢%') AND (轉採 = 0 OR 轉採 IS NULL)
                ORDER BY 請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' In 樣品採購單控制表 the order number lives in 行政物料請購單號; 核准 empty or NULL marks a pending order.
    ''' </summary>
    Friend Sub SQL_行政物料採購單生成_採購()
        Call ConnOpen()
        SQL1 = "SELECT 行政物料請購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 樣品採購單控制表 WHERE (核准 = N'' OR 核准 IS NULL) ORDER BY 行政物料請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Approved means 核准 non-empty and not starting with 作廢.
    ''' </summary>
    Friend Sub SQL_行政物料採購單一覽表_已核准()
        Call ConnOpen()
        SQL1 = "SELECT 行政物料請購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 樣品採購單控制表 WHERE (核准 NOT LIKE N'') AND (核准 NOT LIKE N'作廢%') ORDER BY 行政物料請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Voided sample orders are those whose 核准 begins with 作廢.
    ''' </summary>
    Friend Sub SQL_行政物料採購單一覽表_已作廢()
        Call ConnOpen()
        SQL1 = "SELECT 行政物料請購單號 AS [" + 表頭(18) + "], 供應商編號, 需求日期, 使用地點, 核對員, 核對日期, 詢價員, 尋價日期, 請購單號, 核准, 圖片編碼, 驗證碼, 一級核准,
                       DISC, 稅, PPN, 一級核准核准日期, 核准日期, 採購員, 採購日期, 一級核准簽名檔編號
                FROM 樣品採購單控制表 WHERE (核准 LIKE N'作廢%') ORDER BY 行政物料請購單號 DESC"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Lines of sample requisition PA1 (new order, PA2 empty) or of sample order PA2, in one layout: 表頭(28) is the
    ''' convert flag, 樣品請購單號 the requisition a line came from, 項次 the stored item number that a save matches.
    ''' </summary>
    Friend Sub SQL_行政物料採購單生成_明細()
        ' Both modes return the same 14 columns. 項次 appears three times: under 表頭(11) for display,
        ' as 項次01, and under its own name as the stored value.
        Call ConnOpen()
        If PA2 = "" Then
            ' Mode A: price and amount are 0 and the flag False. The source requisition number is
            ' repeated as 樣品請購單號 so a save can record where each line came from.
            SQL1 = "SELECT 明細.請購單號 AS [" + 表頭(18) + "], 明細.項次 AS [" + 表頭(11) + "], 明細.品名 AS [" + 表頭(12) + "], 明細.規格 AS [" + 表頭(13) + "], 
                           明細.備註 AS [" + 表頭(14) + "], 明細.數量 AS [" + 表頭(15) + "], 明細.單位 AS [" + 表頭(16) + "], CAST(0 AS float) AS [" + 表頭(26) + "], 
                           CAST(0 AS float) AS [" + 表頭(27) + "], CAST(0 AS bit) AS [" + 表頭(28) + "], 明細.項次 AS 項次01, 樣品請購單控制表.申請人 AS [" + 表頭(19) + "], 
                           明細.請購單號 AS 樣品請購單號, 明細.項次
                    FROM 樣品請購單明細表 AS 明細 INNER JOIN 樣品請購單控制表 ON 明細.請購單號 = 樣品請購單控制表.請購單號
                    WHERE 明細.請購單號 = @單號 ORDER BY 明細.項次"
            SQL參數("@單號", PA1)
        Else
            ' Mode B: the amount is quantity × price, e.g. 4 × 2.5 = 10, and 表頭(18) shows the
            ' requisition each line came from rather than the order number.
            SQL1 = "SELECT 明細.樣品請購單號 AS [" + 表頭(18) + "], 明細.項次 AS [" + 表頭(11) + "], 明細.品名 AS [" + 表頭(12) + "], 明細.規格 AS [" + 表頭(13) + "], 
                           明細.備註 AS [" + 表頭(14) + "], 明細.數量 AS [" + 表頭(15) + "], 明細.單位 AS [" + 表頭(16) + "], 明細.單價 AS [" + 表頭(26) + "], 
                           明細.數量 * 明細.單價 AS [" + 表頭(27) + "], CAST(1 AS bit) AS [" + 表頭(28) + "], 明細.項次 AS 項次01, 明細.申請人 AS [" + 表頭(19) + "], 
                           明細.樣品請購單號, 明細.項次
                    FROM 樣品採購單明細表 AS 明細 WHERE 明細.行政物料請購單號 = @單號 ORDER BY 明細.項次"
            SQL參數("@單號", PA2)
        End If
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Checks the candidate number that 樣品採購單編輯 has just put into 採購單號_tb.</summary>
    Friend Sub SQL_樣品採購單控制表_單號最後一筆()
        ' Returns the number when it already exists in 樣品採購單控制表 and no row otherwise.
        Call ConnOpen()
        SQL1 = "SELECT 行政物料請購單號 FROM 樣品採購單控制表 WHERE 行政物料請購單號 = @單號"
        SQL參數("@單號", My.Forms.樣品採購單編輯.採購單號_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Shares the head-row INSERT with purchase orders, writing the number into 行政物料請購單號.
    ''' </summary>
    Friend Sub SQL_樣品採購單控制表_新增()
        控制表_新增("樣品採購單控制表", "行政物料請購單號")
    End Sub

    ''' <summary>
    ''' The source requisition number is taken from PA2 and the applicant from PA11; a sample line
    ''' has no 已收貨 or 已入庫 columns to start.
    ''' </summary>
    Friend Sub SQL_樣品採購單明細表_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 樣品採購單明細表 (行政物料請購單號, 項次, 品名, 規格, 備註, 數量, 單位, 單價, 申請人, 樣品請購單號)
                VALUES (@單號, @項次, @品名, @規格, @備註, @數量, @單位, @單價, @申請人, @樣品請購單號)"
        SQL參數("@單號", PA1)
        SQL參數("@項次", PA3)
        SQL參數("@品名", PA4)
        SQL參數("@規格", PA5)
        SQL參數("@備註", PA6)
        SQL參數("@數量", NU1)
        SQL參數("@單位", PA8)
        SQL參數("@單價", Val(PA10))
        SQL參數("@申請人", PA11)
        SQL參數("@樣品請購單號", PA2)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Sets 轉採 to 1 on sample requisition PA6, which removes it from the list waiting for an order.
    ''' </summary>
    Friend Sub SQL_樣品請購單控制表_轉採修改()
        Call ConnOpen()
        SQL1 = "UPDATE 樣品請購單控制表 SET 轉採 = 1 WHERE 請購單號 = @請購單號"
        SQL參數("@請購單號", PA6)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>Marks a requisition line bought (PA9 True) or returned (False); the line is found by number, item name and spec.</summary>
    Friend Sub SQL_樣品請購單明細表_轉採修改()
        ' Every line of requisition PA2 with the same name and spec is set, so two lines that
        ' share both change together.
        Call ConnOpen()
        SQL1 = "UPDATE 樣品請購單明細表 SET 已採購 = @已採購 WHERE 請購單號 = @請購單號 AND 品名 = @品名 AND 規格 = @規格"
        SQL參數("@已採購", CBool(PA9))
        SQL參數("@請購單號", PA2)
        SQL參數("@品名", PA4)
        SQL參數("@規格", PA5)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>Sets every requisition behind order PA1 back to not converted.</summary>
    Friend Sub SQL_樣品請購單控制表_退採修改()
        ' A requisition is reset when it is named on any line of order PA1 or in the order's head
        ' row. The second test uses a scalar subquery, which matches nothing when the order has no
        ' head row.
        Call ConnOpen()
        SQL1 = "UPDATE 樣品請購單控制表 SET 轉採 = 0 WHERE 請購單號 IN (SELECT 樣品請購單號 FROM 樣品採購單明細表 WHERE 行政物料請購單號 = @單號)
                   OR 請購單號 = (SELECT 請購單號 FROM 樣品採購單控制表 WHERE 行政物料請購單號 = @單號)"
        SQL參數("@單號", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Removes only the head row; lines go through the line-delete statement.
    ''' </summary>
    Friend Sub SQL_樣品採購單控制表_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品採購單控制表 WHERE 行政物料請購單號 = @單號"
        SQL參數("@單號", PA1)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' A line is matched by order, source requisition, name and spec, so every matching line is
    ''' removed in one call.
    ''' </summary>
    Friend Sub SQL_樣品採購單明細表_刪除1()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品採購單明細表 WHERE 行政物料請購單號 = @單號 AND 樣品請購單號 = @請購單號 AND 品名 = @品名 AND 規格 = @規格"
        SQL參數("@單號", PA1)
        SQL參數("@請購單號", PA2)
        SQL參數("@品名", PA4)
        SQL參數("@規格", PA5)
        Call CmdSet_For_dr()
    End Sub
#End Region

End Module
