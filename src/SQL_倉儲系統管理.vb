Partial Module SQL_倉儲系統管理

    ' 倉儲明細表 line kinds (狀態): 指定出庫 (transfer; 備註 = target 倉名編號), 領料出庫 (requisition;
    ' 備註 = site 倉名編號), 盤盈盤損. A line is pending while 審核人 and 倉庫作業 are empty.
    Private Function 圖檔欄() As String
        ' When 低網速模式 is on, the queries that add this column lose their final Image column. That
        ' gives one column fewer than the counts stated for 單據明細 and the 盤盈盤損 list, but their
        ' picture join is still made.
        Return If(低網速模式, "", ", 物料圖庫.圖檔 AS Image")
    End Function

    ''' <summary>
    ''' The surrounding spaces let this text sit between "FROM 倉儲明細表" and the next JOIN. Both joins
    ''' are LEFT, so a line whose 料號 has no spec or info row still appears, with empty names.
    ''' </summary>
    Private Const 明細連結 As String = " LEFT OUTER JOIN 物料規格表 ON 倉儲明細表.料號 = 物料規格表.料號
                LEFT OUTER JOIN 物料資訊控制表 ON 物料規格表.群組碼 = 物料資訊控制表.群組碼 AND 物料規格表.料號原則 = 物料資訊控制表.料號原則 "

    ''' <summary>Stock of warehouse 倉名編號 per part: the lines of 庫存_dgv (PA10 holds the search fragment; 查詢字, when given, is looked for in 倉名, 群組碼, 品名 and 料號).</summary>
    Private Sub 庫存清單(ByVal 倉名編號 As String, Optional ByVal 查詢字 As String = "")
        Call ConnOpen()
        ' Stock is SUM(入庫 − 出庫) over every non-voided line of the warehouse, pending ones
        ' included. For example, lines with 入庫 10, 出庫 3 and 出庫 2 give 5. The same sum fills both
        ' 表頭(78) and 表頭(81), while 表頭(83) and 表頭(44) start at 0. The INNER JOIN drops parts that
        ' are missing from 物料規格表. HAVING > 0 drops parts whose balance is zero or negative.
        SQL1 = "SELECT ISNULL(物料規格表.料號原則, N'') AS 料號原則, ISNULL(物料資訊控制表.規格庫抬頭指定, N'') AS 規格庫抬頭指定, 物料規格表.群組碼, ISNULL(物料資訊控制表.品名, N'') AS [" + 表頭(12) + "],
                       物料規格表.料號 AS [" + 表頭(77) + "], SUM(ISNULL(倉儲明細表.入庫, 0) - ISNULL(倉儲明細表.出庫, 0)) AS [" + 表頭(78) + "],
                       SUM(ISNULL(倉儲明細表.入庫, 0) - ISNULL(倉儲明細表.出庫, 0)) AS [" + 表頭(81) + "], CAST(0 AS float) AS [" + 表頭(83) + "],
                       CAST(0 AS bit) AS [" + 表頭(44) + "], ISNULL(物料規格表.A1, N'') AS A1, ISNULL(物料規格表.A2, N'') AS A2, ISNULL(物料規格表.A3, N'') AS A3, ISNULL(物料規格表.A4, N'') AS A4, ISNULL(物料規格表.A5, N'') AS A5, ISNULL(物料規格表.A6, N'') AS A6,
                       ISNULL(物料規格表.A7, N'') AS A7, ISNULL(物料規格表.A8, N'') AS A8, ISNULL(物料規格表.圖檔編號, N'') AS 圖檔編號
                FROM 倉儲明細表 INNER JOIN 物料規格表 ON 倉儲明細表.料號 = 物料規格表.料號
                       LEFT OUTER JOIN 物料資訊控制表 ON 物料規格表.群組碼 = 物料資訊控制表.群組碼 AND 物料規格表.料號原則 = 物料資訊控制表.料號原則
                       LEFT OUTER JOIN 倉儲分區控制表 ON 倉儲明細表.倉名編號 = 倉儲分區控制表.倉名編號
                WHERE 倉儲明細表.倉名編號 = @倉名編號 AND ISNULL(倉儲明細表.審核人, N'') NOT LIKE N'作廢%' " & PA10 & If(查詢字 = "", "", " AND (倉儲分區控制表.倉名 LIKE @查詢 OR 物料規格表.群組碼 LIKE @查詢 OR 物料資訊控制表.品名 LIKE @查詢 OR 倉儲明細表.料號 LIKE @查詢) ") & "
                GROUP BY 物料規格表.料號原則, 物料資訊控制表.規格庫抬頭指定, 物料規格表.群組碼, 物料資訊控制表.品名, 物料規格表.料號,
                       物料規格表.A1, 物料規格表.A2, 物料規格表.A3, 物料規格表.A4, 物料規格表.A5, 物料規格表.A6, 物料規格表.A7, 物料規格表.A8, 物料規格表.圖檔編號
                HAVING SUM(ISNULL(倉儲明細表.入庫, 0) - ISNULL(倉儲明細表.出庫, 0)) > 0
                ORDER BY 物料規格表.群組碼, 物料規格表.料號"
        ' @查詢 is bound only when 查詢字 is non-empty, which matches the only case in which the SQL
        ' mentions it. The % signs make it a contains-match, so "螺" becomes "%螺%".
        SQL參數("@倉名編號", 倉名編號)
        If 查詢字 <> "" Then SQL參數("@查詢", "%" & 查詢字 & "%")
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Lines of slip 執行單號 for 出庫明細_dgv (12 columns with Image; 表頭(13) first holds 規格庫抬頭指定).</summary>
    Private Sub 單據明細(ByVal 執行單號 As String)
        Call ConnOpen()
        ' 倉儲分區控制表 is joined on 備註 rather than on 倉名編號, so 表頭(48) shows the target warehouse or
        ' site of each line. Ordering by 資料流水號 keeps the lines in the order they were entered.
        SQL1 = "SELECT 倉儲明細表.資料流水號, ISNULL(物料資訊控制表.品名, N'') AS [" + 表頭(12) + "], ISNULL(物料資訊控制表.規格庫抬頭指定, N'') AS [" + 表頭(13) + "],
                       倉儲明細表.出庫 AS [" + 表頭(46) + "], 倉儲明細表.入庫 AS [" + 表頭(45) + "], ISNULL(倉儲分區控制表.倉名, N'') AS [" + 表頭(48) + "],
                       ISNULL(倉儲明細表.使用位置, N'') AS 使用位置, ISNULL(物料規格表.料號原則, N'') AS 料號原則, ISNULL(物料資訊控制表.規格庫編號, N'') AS 規格庫編號, ISNULL(倉儲明細表.備註, N'') AS [" + 表頭(14) + "], 倉儲明細表.料號 AS [" + 表頭(77) + "]" + 圖檔欄() + "
                FROM 倉儲明細表" + 明細連結 + "
                       LEFT OUTER JOIN 倉儲分區控制表 ON 倉儲明細表.備註 = 倉儲分區控制表.倉名編號
                       LEFT OUTER JOIN 物料圖庫 ON 物料規格表.群組碼 = 物料圖庫.群組碼 AND 物料規格表.料號原則 = 物料圖庫.料號原則
                WHERE 倉儲明細表.執行單號 = @執行單號 ORDER BY 倉儲明細表.資料流水號"
        SQL參數("@執行單號", 執行單號)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Pending slips of kind 狀態: number, source warehouse, and the warehouse/site named in 備註.</summary>
    Private Sub 待審單據(ByVal 狀態 As String, ByVal 目的欄 As String)
        Call ConnOpen()
        ' GROUP BY folds the lines of one slip into a single row. The 來源 alias resolves the source
        ' warehouse and the 目的 alias resolves the one named in 備註. A slip whose lines differ in
        ' source or target would show once per combination. The highest slip number is listed
        ' first.
        SQL1 = "SELECT 倉儲明細表.執行單號 AS [" + 表頭(47) + "], ISNULL(來源.倉名, N'') AS [" + 表頭(84) + "], ISNULL(目的.倉名, N'') AS [" + 目的欄 + "]
                FROM 倉儲明細表 LEFT OUTER JOIN 倉儲分區控制表 AS 來源 ON 倉儲明細表.倉名編號 = 來源.倉名編號
                       LEFT OUTER JOIN 倉儲分區控制表 AS 目的 ON 倉儲明細表.備註 = 目的.倉名編號
                WHERE 倉儲明細表.狀態 = @狀態 AND ISNULL(倉儲明細表.審核人, N'') = N'' AND ISNULL(倉儲明細表.倉庫作業, N'') = N''
                GROUP BY 倉儲明細表.執行單號, 來源.倉名, 目的.倉名 ORDER BY 倉儲明細表.執行單號 DESC"
        SQL參數("@狀態", 狀態)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Adds one pending line of kind 狀態 (申請人 = gUserName, today's date).</summary>
    Private Sub 明細新增(ByVal 狀態 As String)
        Call ConnOpen()
        ' 入庫 is fixed at 0 and the quantity goes to 出庫. 審核人, 審核日期, 倉庫作業 and 作業日期 start empty, so
        ' the new line counts as pending and is listed by 待審單據 under the same 狀態.
        SQL1 = "INSERT INTO 倉儲明細表 (資料流水號, 執行單號, 料號, 入庫, 出庫, 倉級, 倉名編號, 備註, 使用位置, 申請人, 申請日期, 審核人, 審核日期, 狀態, 倉庫作業, 作業日期)
                VALUES (@資料流水號, @執行單號, @料號, 0, @出庫, @倉級, @倉名編號, @備註, N'', @申請人, @申請日期, N'', N'', @狀態, N'', N'')"
        SQL參數("@資料流水號", PA3)
        SQL參數("@執行單號", PA4)
        SQL參數("@料號", PA2)
        ' Val reads the leading number of PA7: "12.5" becomes 12.5, and text with no leading
        ' number becomes 0.
        SQL參數("@出庫", Val(PA7))
        SQL參數("@倉級", PA5)
        SQL參數("@倉名編號", PA6)
        SQL參數("@備註", PA8)
        SQL參數("@申請人", gUserName)
        ' The date is stored as year/month/day text, so sorting it as text follows the calendar.
        SQL參數("@申請日期", Format(Today, "yyyy/MM/dd"))
        SQL參數("@狀態", 狀態)
        Call CmdSet_For_dr()
    End Sub

    '倉儲指定出庫申請 (物料轉倉申請) ===============================================
    Friend Sub SQL_倉儲指定出庫申請_當前倉庫_指定倉名()
        Call ConnOpen()
        ' Only warehouses of tier 倉儲倉級3 with CXL = '0' are listed; the 領料 list below does the same
        ' for 倉儲倉級6.
        SQL1 = "SELECT 倉名 FROM 倉儲分區控制表 WHERE 倉級 = @倉級 AND CXL = '0' ORDER BY 倉名編號"
        SQL參數("@倉級", 倉儲倉級3)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲指定出庫申請_指定倉庫_指定倉名()
        Call SQL_倉名_下拉清單()
    End Sub

    Friend Sub SQL_倉儲指定出庫申請_庫存清單(ByVal 倉名編號 As String)
        庫存清單(倉名編號)
    End Sub

    Friend Sub SQL_倉儲指定出庫申請_出庫單據()
        待審單據("指定出庫", 表頭(85))
    End Sub

    Friend Sub SQL_倉儲指定出庫申請_出庫明細()
        單據明細(物料轉倉申請.倉儲單號_tb.Text)
    End Sub

    ''' <summary>PA2 料號, PA3 資料流水號, PA4 執行單號, PA5/PA6 source 倉級/倉名編號, PA7 quantity, PA8 target 倉名編號.</summary>
    Friend Sub SQL_倉儲指定出庫申請_倉儲明細表_新增()
        明細新增("指定出庫")
    End Sub

    '倉儲領料申請 ================================================================
    Friend Sub SQL_倉儲領料申請_倉級指定倉名()
        Call ConnOpen()
        SQL1 = "SELECT 倉名 FROM 倉儲分區控制表 WHERE 倉級 = @倉級 AND CXL = '0' ORDER BY 倉名編號"
        SQL參數("@倉級", 倉儲倉級6)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_倉儲領料申請_庫存清單(ByVal 倉名編號 As String, ByVal 查詢字 As String)
        庫存清單(倉名編號, 查詢字)
    End Sub

    Friend Sub SQL_倉儲領料申請_單據()
        待審單據("領料出庫", 表頭(75))
    End Sub

    Friend Sub SQL_倉儲領料申請_明細()
        單據明細(倉儲領料申請.領料單號_tb.Text)
    End Sub

    ''' <summary>As SQL_倉儲指定出庫申請_倉儲明細表_新增, PA8 being the site's 倉名編號.</summary>
    Friend Sub SQL_倉儲領料申請_倉儲明細表_新增()
        明細新增("領料出庫")
    End Sub

    '倉儲單據狀態看板 ============================================================
    ''' <summary>Lines matching the status condition in PA1 (19 columns; 料號原則 and 圖檔編號 last).</summary>
    Friend Sub SQL_倉儲單據狀態看板_清單()
        Call ConnOpen()
        ' The 目的 join on 備註 feeds two columns chosen by 狀態: 表頭(75) gets the name for 領料出庫 lines,
        ' and 表頭(74) gets it for every other kind. When PA1 is Nothing or empty, no WHERE is added
        ' and every line is listed, ordered by slip and then line.
        SQL1 = "SELECT 倉儲明細表.資料流水號, 倉儲明細表.執行單號 AS [" + 表頭(47) + "], 倉儲明細表.狀態 AS [" + 表頭(71) + "], ISNULL(物料資訊控制表.品名, N'') AS [" + 表頭(12) + "],
                       倉儲明細表.入庫 AS [" + 表頭(45) + "], 倉儲明細表.出庫 AS [" + 表頭(46) + "], ISNULL(倉.倉名, N'') AS [" + 表頭(48) + "], ISNULL(倉儲明細表.使用位置, N'') AS 使用位置,
                       CASE WHEN 倉儲明細表.狀態 = N'領料出庫' THEN N'' ELSE ISNULL(目的.倉名, N'') END AS [" + 表頭(74) + "], 倉儲明細表.申請人 AS [" + 表頭(19) + "],
                       倉儲明細表.申請日期 AS [" + 表頭(20) + "], 倉儲明細表.審核人 AS [" + 表頭(21) + "], 倉儲明細表.審核日期 AS [" + 表頭(22) + "],
                       倉儲明細表.倉庫作業 AS [" + 表頭(72) + "], 倉儲明細表.作業日期 AS [" + 表頭(73) + "],
                       CASE WHEN 倉儲明細表.狀態 = N'領料出庫' THEN ISNULL(目的.倉名, N'') ELSE N'' END AS [" + 表頭(75) + "], ISNULL(倉儲明細表.備註, N'') AS [" + 表頭(14) + "],
                       ISNULL(物料規格表.料號原則, N'') AS 料號原則, ISNULL(物料規格表.圖檔編號, N'') AS 圖檔編號
                FROM 倉儲明細表" + 明細連結 + "
                       LEFT OUTER JOIN 倉儲分區控制表 AS 倉 ON 倉儲明細表.倉名編號 = 倉.倉名編號
                       LEFT OUTER JOIN 倉儲分區控制表 AS 目的 ON 倉儲明細表.備註 = 目的.倉名編號" +
                If(String.IsNullOrEmpty(PA1), "", " WHERE " & PA1) + " ORDER BY 倉儲明細表.執行單號, 倉儲明細表.資料流水號"
        Call CmdSet_For_DGV()
    End Sub

    '盤盈盤損審核 ================================================================
    ''' <summary>Pending 盤盈盤損 lines of the chosen warehouse, or of its whole tier when 同級別全資料_ch is ticked (25 columns, 24 = Image).</summary>
    Friend Sub SQL_盤盈盤損審核_清單()
        Call ConnOpen()
        ' When the box is ticked, every warehouse of the tier in 倉庫級別_tb is covered; otherwise
        ' only the single warehouse in 倉庫編號_tb. Both parameters are bound below whichever
        ' condition is chosen.
        Dim 條件 As String = If(盤盈盤損審核.同級別全資料_ch.Checked, "倉儲明細表.倉級 = @倉級", "倉儲明細表.倉名編號 = @倉名編號")
        ' Pending here means only that 審核人 is empty; 倉庫作業 is not tested. 執行單號 appears twice, under
        ' 表頭(47) and 表頭(24), and 表頭(13) is returned blank.
        SQL1 = "SELECT 倉儲明細表.資料流水號, 倉儲明細表.執行單號 AS [" + 表頭(47) + "], ISNULL(物料資訊控制表.規格庫抬頭指定, N'') AS 規格庫抬頭指定, 倉儲明細表.狀態 AS [" + 表頭(71) + "],
                       倉儲明細表.料號, ISNULL(物料資訊控制表.品名, N'') AS [" + 表頭(12) + "], N'' AS [" + 表頭(13) + "], 倉儲明細表.入庫 AS [" + 表頭(45) + "],
                       倉儲明細表.出庫 AS [" + 表頭(46) + "], ISNULL(倉.倉名, N'') AS [" + 表頭(48) + "], ISNULL(倉儲明細表.備註, N'') AS [" + 表頭(14) + "], 倉儲明細表.申請人,
                       倉儲明細表.申請日期, ISNULL(物料資訊控制表.規格庫編號, N'') AS 規格庫編號, ISNULL(物料規格表.料號原則, N'') AS 料號原則, ISNULL(物料規格表.圖檔編號, N'') AS 圖檔編號, 物料規格表.群組碼, 倉儲明細表.倉級,
                       倉儲明細表.倉名編號, CAST(0 AS bit) AS [" + 表頭(44) + "], 倉儲明細表.審核人, 倉儲明細表.審核日期, ISNULL(倉儲明細表.使用位置, N'') AS 使用位置,
                       倉儲明細表.執行單號 AS [" + 表頭(24) + "]" + 圖檔欄() + "
                FROM 倉儲明細表" + 明細連結 + "
                       LEFT OUTER JOIN 倉儲分區控制表 AS 倉 ON 倉儲明細表.倉名編號 = 倉.倉名編號
                       LEFT OUTER JOIN 物料圖庫 ON 物料規格表.群組碼 = 物料圖庫.群組碼 AND 物料規格表.料號原則 = 物料圖庫.料號原則
                WHERE 倉儲明細表.狀態 = N'盤盈盤損' AND ISNULL(倉儲明細表.審核人, N'') = N'' AND " & 條件 & "
                ORDER BY 倉儲明細表.執行單號, 倉儲明細表.資料流水號"
        SQL參數("@倉級", 盤盈盤損審核.倉庫級別_tb.Text)
        SQL參數("@倉名編號", 盤盈盤損審核.倉庫編號_tb.Text)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Approves line PA8: 審核人 = gUserName, 審核日期 = DTP.</summary>
    Friend Sub SQL_倉儲明細表_盤盈盤損審核作業()
        Call ConnOpen()
        ' Exactly one line, chosen by 資料流水號, is approved. Once 審核人 is set, the line no longer
        ' meets the list's empty-審核人 test.
        SQL1 = "UPDATE 倉儲明細表 SET 審核人 = @審核人, 審核日期 = @審核日期 WHERE 資料流水號 = @資料流水號"
        SQL參數("@審核人", gUserName)
        SQL參數("@審核日期", DTP)
        SQL參數("@資料流水號", PA8)
        Call CmdSet_For_dr()
    End Sub

End Module
