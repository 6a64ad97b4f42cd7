Partial Module SQL_財務系統管理

    ' Vouchers: 營運成本收支單控制表 (one row per 收支單號) and 營運成本收支單明細表 (its lines; 主項/子項/子細項
    ' copy the line's 會計科目 from 會計科目表). A voucher counts once 審核人 is set and not 作廢.
    Private Const 已核准 As String = "ISNULL(營運成本收支單控制表.審核人, N'') <> N'' AND 營運成本收支單控制表.審核人 NOT LIKE N'作廢%'"
    Private Const 單據連結 As String = "營運成本收支單明細表 INNER JOIN 營運成本收支單控制表 ON 營運成本收支單明細表.收支單號 = 營運成本收支單控制表.收支單號"
    ' Signed amount of a line in the base currency: income (零用金, 支票, 現金) less 支出, times 匯率 when set.
    Private Const 金額 As String = "(ISNULL(營運成本收支單明細表.零用金, 0) + ISNULL(營運成本收支單明細表.支票, 0) + ISNULL(營運成本收支單明細表.現金, 0) - ISNULL(營運成本收支單明細表.支出, 0))
                                  * (CASE WHEN ISNULL(營運成本收支單明細表.匯率, 0) = 0 THEN 1 ELSE 營運成本收支單明細表.匯率 END)"

    '營運成本收支決算表 ==========================================================
    ''' <summary>
    ''' One row per 會計科目表 row, in 排序 order, with the sums of approved lines dated 起..迄 (no range when 起
    ''' is empty): 主項金額 by 主項, 子項金額 by 主項+子項, 細項金額 by all three. The 上月結存 row holds the
    ''' balance of everything before 起. 主表 gives the year layout, else the month layout (金額 in column 9).
    ''' </summary>
    Private Sub 營運報表(ByVal 起 As String, ByVal 迄 As String, ByVal 主表 As Boolean)
        Call ConnOpen()
        Dim 期間 As String = If(起 = "", "", " AND 營運成本收支單控制表.申請日期 BETWEEN @起 AND @迄")
        Dim 合計 As String = "(SELECT SUM(" & 金額 & ") FROM " & 單據連結 & " WHERE " & 已核准 & 期間 & " AND 營運成本收支單明細表.主項 = 會計科目表.主項"
        Dim 結存 As String = If(起 = "", "0", "(SELECT SUM(" & 金額 & ") FROM " & 單據連結 & " WHERE " & 已核准 & " AND 營運成本收支單控制表.申請日期 < @起)")
        Dim 主項額 As String = "CASE WHEN 會計科目表.主項 = N'上月結存' THEN " & 結存 & " ELSE " & 合計 & ") END"
        Dim 子項額 As String = 合計 & " AND 營運成本收支單明細表.子項 = 會計科目表.子項)"
        Dim 細項額 As String = 合計 & " AND 營運成本收支單明細表.子項 = 會計科目表.子項 AND 營運成本收支單明細表.子細項 = 會計科目表.子細項)"
        If 主表 Then
            SQL1 = "SELECT 會計科目表.層級 AS [" + 表頭(100) + "], 會計科目表.主項 AS 第一階, 會計科目表.子項 AS 第二階, 會計科目表.主項 AS [" + 表頭(117) + "],
                           會計科目表.子項 AS [" + 表頭(118) + "], 會計科目表.子細項 AS [" + 表頭(119) + "], " + 主項額 + " AS [" + 表頭(131) + "],
                           " + 子項額 + " AS [" + 表頭(132) + "], " + 細項額 + " AS [" + 表頭(133) + "]
                    FROM 會計科目表 ORDER BY 會計科目表.排序"
        Else
            SQL1 = "SELECT 會計科目表.層級 AS [" + 表頭(100) + "], 會計科目表.主項 AS 第一階, 會計科目表.子項 AS 第二階, 會計科目表.主項, 會計科目表.子項,
                           會計科目表.子細項, " + 主項額 + " AS 主項金額, " + 子項額 + " AS 子項金額, " + 細項額 + " AS 細項金額, CAST(0 AS float) AS [" + 表頭(27) + "]
                    FROM 會計科目表 ORDER BY 會計科目表.排序"
        End If
        If 起 <> "" Then
            SQL參數("@起", 起)
            SQL參數("@迄", 迄)
        End If
        Call CmdSet_For_DGV()
    End Sub

    Private Sub 月報表(ByVal 月 As Integer)
        Dim 年 As String = 營運成本收支決算表.年份_cb.Text
        Dim 月份 As String = 年 & "/" & Format(月, "00") & "/"
        營運報表(月份 & "01", 月份 & "31", False)
    End Sub

    Friend Sub SQL_營運報表_年份查詢()
        Call ConnOpen()
        SQL1 = "SELECT 年份 FROM 年份清單 ORDER BY 年份 DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_營運報表_查詢清單()
        Dim 年 As String = 營運成本收支決算表.年份_cb.Text
        營運報表(年 & "/01/01", 年 & "/12/31", True)
    End Sub

    ''' <summary>The year layout over every approved voucher, whatever its date.</summary>
    Friend Sub SQL_營運報表_查詢會計科目()
        營運報表("", "", True)
    End Sub

    Friend Sub SQL_營運報表_查詢一月份清單()
        月報表(1)
    End Sub
    Friend Sub SQL_營運報表_查詢二月份清單()
        月報表(2)
    End Sub
    Friend Sub SQL_營運報表_查詢三月份清單()
        月報表(3)
    End Sub
    Friend Sub SQL_營運報表_查詢四月份清單()
        月報表(4)
    End Sub
    Friend Sub SQL_營運報表_查詢五月份清單()
        月報表(5)
    End Sub
    Friend Sub SQL_營運報表_查詢六月份清單()
        月報表(6)
    End Sub
    Friend Sub SQL_營運報表_查詢七月份清單()
        月報表(7)
    End Sub
    Friend Sub SQL_營運報表_查詢八月份清單()
        月報表(8)
    End Sub
    Friend Sub SQL_營運報表_查詢九月份清單()
        月報表(9)
    End Sub
    Friend Sub SQL_營運報表_查詢十月份清單()
        月報表(10)
    End Sub
    Friend Sub SQL_營運報表_查詢十一月份清單()
        月報表(11)
    End Sub
    Friend Sub SQL_營運報表_查詢十二月份清單()
        月報表(12)
    End Sub

    '營運成本收支單一覽表 ========================================================
    Private Sub 一覽表期間()
        SQL參數("@起", Format(營運成本收支單一覽表.開始日期_dtp.Value, "yyyy/MM/dd"))
        SQL參數("@迄", Format(營運成本收支單一覽表.結束日期_dtp.Value, "yyyy/MM/dd"))
    End Sub

    ''' <summary>Approved vouchers dated in the chosen period: 收支單號, 申請人, 申請日期, 審核人, 審核日期, 圖片編碼, 驗證碼.</summary>
    Friend Sub SQL_營運成本收支單一覽表_查詢清單()
        Call ConnOpen()
        SQL1 = "SELECT 收支單號 AS [" + 表頭(107) + "], 申請人, 申請日期 AS [" + 表頭(20) + "], 審核人, 審核日期 AS [" + 表頭(108) + "], 圖片編碼, 驗證碼
                FROM 營運成本收支單控制表 WHERE " + 已核准 + " AND 申請日期 BETWEEN @起 AND @迄 ORDER BY 收支單號"
        一覽表期間()
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Approved lines of the period summed by currency, account item and month.</summary>
    Friend Sub SQL_營運成本收支單一覽表_查詢清單2()
        Call ConnOpen()
        SQL1 = "SELECT 營運成本收支單明細表.幣別 AS [" + 表頭(115) + "], 營運成本收支單明細表.主項 AS [" + 表頭(117) + "], 營運成本收支單明細表.子項 AS [" + 表頭(118) + "],
                       營運成本收支單明細表.子細項 AS [" + 表頭(119) + "], SUM(ISNULL(營運成本收支單明細表.零用金, 0)) AS [" + 表頭(110) + "],
                       SUM(ISNULL(營運成本收支單明細表.支票, 0)) AS [" + 表頭(111) + "], SUM(ISNULL(營運成本收支單明細表.現金, 0)) AS [" + 表頭(39) + "],
                       SUM(ISNULL(營運成本收支單明細表.支出, 0)) AS [" + 表頭(112) + "], LEFT(營運成本收支單控制表.申請日期, 7) AS [" + 表頭(116) + "], COUNT(*) AS 筆數
                FROM " + 單據連結 + " WHERE " + 已核准 + " AND 營運成本收支單控制表.申請日期 BETWEEN @起 AND @迄
                GROUP BY 營運成本收支單明細表.幣別, LEFT(營運成本收支單控制表.申請日期, 7), 營運成本收支單明細表.主項, 營運成本收支單明細表.子項, 營運成本收支單明細表.子細項
                ORDER BY 營運成本收支單明細表.幣別, LEFT(營運成本收支單控制表.申請日期, 7), 營運成本收支單明細表.主項, 營運成本收支單明細表.子項, 營運成本收支單明細表.子細項"
        一覽表期間()
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Lines of voucher 收支單號_tb (13 columns).</summary>
    Friend Sub SQL_營運成本收支單一覽表_查詢費用清單()
        Call ConnOpen()
        SQL1 = "SELECT 收支單號, 項次 AS [" + 表頭(11) + "], 會計科目 AS [" + 表頭(98) + "], 用途 AS [" + 表頭(109) + "], 零用金 AS [" + 表頭(110) + "],
                       支票 AS [" + 表頭(111) + "], 現金 AS [" + 表頭(39) + "], 支出 AS [" + 表頭(112) + "], 票期 AS [" + 表頭(113) + "], 匯率 AS [" + 表頭(114) + "],
                       幣別 AS [" + 表頭(115) + "], 主項, 子項
                FROM 營運成本收支單明細表 WHERE 收支單號 = @收支單號 ORDER BY 項次"
        SQL參數("@收支單號", 營運成本收支單一覽表.收支單號_tb.Text)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_營運成本收支單一覽表_查詢簽名檔圖片()
        Call ConnOpen()
        SQL1 = "SELECT 簽名檔圖片 FROM HX主管簽名檔管理 WHERE 圖片流水號 = @圖片流水號"
        SQL參數("@圖片流水號", 營運成本收支單一覽表.圖片編碼_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    '匯率管理 ====================================================================
    ' 匯率管理表: one row per 年/月 (RMB buy/sell/centre, USD, IDR). 當前匯率: the current rate per 幣別, read in 排序
    ' order (人民幣, 美金, 印尼盾).
    Friend Sub SQL_匯率管理_歷史匯率清單()
        Call ConnOpen()
        SQL1 = "SELECT 年 AS [" + 表頭(89) + "], 月 AS [" + 表頭(90) + "], 買進匯率 AS [" + 表頭(91) + "], 賣出匯率 AS [" + 表頭(92) + "],
                       中心匯率 AS [" + 表頭(93) + "], 美金匯率 AS [" + 表頭(94) + "], 印尼盾匯率 AS [" + 表頭(95) + "]
                FROM 匯率管理表 ORDER BY 年 DESC, 月 DESC"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_匯率管理_查詢指定匯率()
        Call ConnOpen()
        SQL1 = "SELECT 買進匯率, 賣出匯率, 中心匯率, 美金匯率, 印尼盾匯率 FROM 匯率管理表 WHERE 年 = @年 AND 月 = @月"
        SQL參數("@年", 匯率管理.年_tb.Text)
        SQL參數("@月", 匯率管理.月_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    Private Sub 匯率參數()
        SQL參數("@年", 匯率管理.年_tb.Text)
        SQL參數("@月", 匯率管理.月_tb.Text)
        SQL參數("@買進", Val(匯率管理.買進匯率_tb.Text))
        SQL參數("@賣出", Val(匯率管理.賣出匯率_tb.Text))
        SQL參數("@中心", Val(匯率管理.中心匯率_tb.Text))
        SQL參數("@美金", Val(匯率管理.美金匯率_tb.Text))
        SQL參數("@印尼盾", Val(匯率管理.印尼盾_tb.Text))
    End Sub

    Friend Sub SQL_匯率管理_修改匯率()
        Call ConnOpen()
        SQL1 = "UPDATE 匯率管理表 SET 買進匯率 = @買進, 賣出匯率 = @賣出, 中心匯率 = @中心, 美金匯率 = @美金, 印尼盾匯率 = @印尼盾 WHERE 年 = @年 AND 月 = @月"
        匯率參數()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_匯率管理_新增匯率()
        Call ConnOpen()
        SQL1 = "INSERT INTO 匯率管理表 (年, 月, 買進匯率, 賣出匯率, 中心匯率, 美金匯率, 印尼盾匯率) VALUES (@年, @月, @買進, @賣出, @中心, @美金, @印尼盾)"
        匯率參數()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_匯率管理_查詢人民幣匯率()
        Call ConnOpen()
        SQL1 = "SELECT 幣別, 匯率 FROM 當前匯率 ORDER BY 排序"
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>Replaces the current rates: 人民幣 = centre rate, 美金, 印尼盾.</summary>
    Friend Sub SQL_匯率管理_修改人民幣匯率()
        Call ConnOpen()
        Dim 幣別() As String = {"人民幣", "美金", "印尼盾"}
        Dim 匯率() As Double = {Val(匯率管理.中心匯率_tb.Text), Val(匯率管理.美金匯率_tb.Text), Val(匯率管理.印尼盾_tb.Text)}
        For i As Integer = 0 To 2
            SQL1 = "DELETE FROM 當前匯率 WHERE 幣別 = @幣別"
            SQL參數("@幣別", 幣別(i))
            Call CmdSet_For_dr()
            SQL1 = "INSERT INTO 當前匯率 (幣別, 匯率, 排序) VALUES (@幣別, @匯率, @排序)"
            SQL參數("@幣別", 幣別(i))
            SQL參數("@匯率", 匯率(i))
            SQL參數("@排序", i + 1)
            Call CmdSet_For_dr()
        Next
    End Sub

End Module
