''' <summary>
''' Builds SQL text for a tutorial-help table (系統教學說明) and an authorization-code table (授權碼資料表).
''' Each routine opens a connection, writes the statement into the shared SQL1, then calls
''' CmdSet_For_dr or CmdSet_For_DGV to run it. Tutorial routines open with ConnOpen_管理SQL and
''' authorization routines with ConnOpen. Callers must set the shared inputs (PA to PA8, PA19, PA20,
''' PA45 to PA47, 表頭) before calling. Text values pass through SQL字串 before being embedded in quoted
''' literals.
''' </summary>
Module SQL_章程管理系統

    'PA00:主功能/PA01:子功能/PA02:工作細目/PA03:主項目/PA04:子項目/PA05:標題/PA06:說明/PA07:語言./
    'PA19:授權人/PA20:驗證碼／

    '----------------------SQL功能工具----------------------
    Friend Function SQL字串(ByVal 值 As String) As String
        ' Doubles each single quote so the value can sit inside a '...' literal, e.g. O'Neil
        ' becomes O''Neil.
        Return Replace(值, "'", "''")
    End Function

    Private Function SQL欄名(ByVal 值 As String) As String
        ' Doubles each closing bracket so header text can sit inside a [...] column alias, e.g.
        ' a]b becomes a]]b.
        Return Replace(值, "]", "]]")
    End Function

    '----------------------SQL工作項目----------------------
    '----------------------SQL使用方法----------------------
    Friend Sub SQL_主功能讀取()
        ' Any system language other than 繁體中文 falls back to Indonesian rows.
        Dim 語言 As String
        '----------------------語言切換----------------------
        If 系統語言 = "繁體中文" Then
            語言 = "繁體中文"
        Else
            語言 = "Indonesian"
        End If
        '----------------------SQL----------------------
        ConnOpen_管理SQL()
        ' Top-level rows are those whose 子項 and 細項 are both '0'. The LEFT JOIN keeps a row even
        ' when no H001 interface text matches, leaving 主項目 null.
        SQL1 = "SELECT    系統教學說明.主項, QQ1.內容 AS 主項目
                FROM      系統教學說明 LEFT OUTER JOIN
                          (SELECT  內容, 控件  FROM  [MIVETRO-GPS-ERP-SYS].dbo.系統介面語言
                          WHERE   (語言 LIKE '" & 語言 & "') AND (編碼 LIKE 'H001')) AS QQ1 ON 系統教學說明.主項目 = QQ1.控件
                WHERE    (系統教學說明.語言 LIKE '" & 語言 & "') AND (系統教學說明.子項 LIKE '0') AND (系統教學說明.細項 LIKE '0')
                ORDER BY  系統教學說明.主項, 系統教學說明.子項, 系統教學說明.細項"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_子功能讀取()
        Dim 語言 As String
        '----------------------語言切換----------------------
        If 系統語言 = "繁體中文" Then
            語言 = "繁體中文"
        Else
            語言 = "Indonesian"
        End If
        '----------------------SQL----------------------
        ConnOpen_管理SQL()
        ' Returns the sub-rows of main item PA47, skipping its '0' header row, for display in a
        ' grid.
        SQL1 = "SELECT    QQ2.內容, 系統教學說明.主項, 系統教學說明.子項, 系統教學說明.細項, QQ2.內容 AS 子項目, 系統教學說明.標題, 系統教學說明.說明, 系統教學說明.影片
                FROM      系統教學說明 LEFT OUTER JOIN
                         (SELECT  內容, 控件  FROM  [MIVETRO-GPS-ERP-SYS].dbo.系統介面語言
                          WHERE  (語言 LIKE '" & 語言 & "') AND (編碼 LIKE 'H001')) AS QQ2 ON 系統教學說明.子項目 = QQ2.控件
                WHERE    (系統教學說明.語言 LIKE '" & 語言 & "') AND (系統教學說明.主項 LIKE '" & SQL字串(PA47) & "') AND (系統教學說明.子項 NOT LIKE '0')
                ORDER BY  系統教學說明.主項, 系統教學說明.子項, 系統教學說明.細項"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_子功能讀取1()
        ' The language choice is the reverse of the other readers: a 繁體中文 system reads the
        ' Indonesian rows.
        Dim 語言 As String
        '----------------------語言切換----------------------
        If 系統語言 = "繁體中文" Then
            語言 = "Indonesian"
        Else
            語言 = "繁體中文"
        End If
        '----------------------SQL----------------------
        ConnOpen_管理SQL()
        ' Narrows to the single entry identified by PA47, PA46 and PA45.
        SQL1 = "SELECT    QQ2.內容, 系統教學說明.主項, 系統教學說明.子項, 系統教學說明.細項, QQ2.內容 AS 子項目, 系統教學說明.標題, 系統教學說明.說明, 系統教學說明.影片
                FROM      系統教學說明 LEFT OUTER JOIN
                         (SELECT  內容, 控件  FROM  [MIVETRO-GPS-ERP-SYS].dbo.系統介面語言
                          WHERE  (語言 LIKE '" & 語言 & "') AND (編碼 LIKE 'H001')) AS QQ2 ON 系統教學說明.子項目 = QQ2.控件
                WHERE    (系統教學說明.語言 LIKE '" & 語言 & "') AND (系統教學說明.主項 LIKE '" & SQL字串(PA47) & "') AND (系統教學說明.子項 LIKE '" & SQL字串(PA46) & "') AND (系統教學說明.細項 LIKE '" & SQL字串(PA45) & "')
                ORDER BY  系統教學說明.主項, 系統教學說明.子項, 系統教學說明.細項"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統教學說明讀取()
        ConnOpen_管理SQL()
        ' TOP(1) with DESC yields the largest existing 細項 for the main/sub pair, across all
        ' languages. It returns no row if the pair has no entries.
        SQL1 = "SELECT TOP(1)  細項  FROM  系統教學說明  WHERE  (主項 LIKE '" & SQL字串(PA47) & "') AND (子項 LIKE '" & SQL字串(PA46) & "') ORDER BY 細項 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_統教學說明新增()
        ConnOpen_管理SQL()
        ' Columns map in order: PA 主項, PA1 子項, PA2 細項, PA3 主項目, PA4 子項目, PA5 標題, PA6 說明, PA7 語言,
        ' PA8 影片.
        SQL1 = " INSERT INTO 系統教學說明 (主項, 子項, 細項, 主項目, 子項目, 標題, 說明, 語言, 影片) 
                 VALUES (N'" & SQL字串(PA) & "', N'" & SQL字串(PA1) & "', N'" & SQL字串(PA2) & "', N'" & SQL字串(PA3) & "', N'" & SQL字串(PA4) & "', N'" & SQL字串(PA5) & "', 
                         N'" & SQL字串(PA6) & "', N'" & SQL字串(PA7) & "', N'" & SQL字串(PA8) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_統教學說明刪除()
        ConnOpen_管理SQL()
        ' Has no language condition, so the matching entry is removed in every language.
        SQL1 = " DELETE 系統教學說明 WHERE (主項 LIKE N'" & SQL字串(PA) & "') AND (子項 LIKE N'" & SQL字串(PA1) & "') AND (細項 LIKE N'" & SQL字串(PA2) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_統教學說明修改()
        ConnOpen_管理SQL()
        ' Changes only title, description and video; the key also requires language PA7.
        SQL1 = " UPDATE 系統教學說明 SET 標題 = N'" & SQL字串(PA5) & "', 說明 = N'" & SQL字串(PA6) & "', 影片 = N'" & SQL字串(PA8) & "' 
                 WHERE 主項 LIKE N'" & SQL字串(PA) & "' AND  子項 LIKE N'" & SQL字串(PA1) & "' AND 細項 LIKE N'" & SQL字串(PA2) & "' AND 語言 LIKE N'" & SQL字串(PA7) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_授權清單()
        ConnOpen()
        ' Column headers come from 表頭 entries 177, 176 and 175, and only codes with 已使用 = 0 are
        ' listed.
        SQL1 = "SELECT 授權碼 AS [" & SQL欄名(表頭(177)) & "], 授權人 AS [" & SQL欄名(表頭(176)) & "], 授權功能 AS [" & SQL欄名(表頭(175)) & "], 已使用 FROM 授權碼資料表  WHERE 已使用 = 0 ORDER BY 授權功能"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_授權碼()
        ConnOpen()
        ' A row comes back only when both verification code PA20 and 授權人 PA19 match.
        SQL1 = "SELECT 驗證碼 FROM 授權碼資料表 WHERE 驗證碼 = N'" & SQL字串(PA20) & "' AND 授權人 = '" & SQL字串(PA19) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_授權碼新增()
        ConnOpen()
        ' New codes start with 已使用 '0', so they appear in the list and pass the A01 check.
        SQL1 = " INSERT INTO 授權碼資料表 (授權碼, 授權人, 授權功能, 已使用) VALUES (N'" & SQL字串(PA) & "', N'" & SQL字串(PA1) & "', N'" & SQL字串(PA2) & "', '0')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_請購功能單次授權碼使用驗證()
        ConnOpen()
        ' Matches only an A01 code that is still unused.
        SQL1 = "SELECT 授權碼 FROM 授權碼資料表 WHERE 授權碼 = N'" & SQL字串(PA20) & "' AND 授權功能 LIKE 'A01' AND 已使用 = 0"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_授權使用()
        ConnOpen()
        ' After this runs, code PA20 no longer passes the A01 check, which requires 已使用 = 0.
        SQL1 = "UPDATE 授權碼資料表 SET 已使用 = '1' WHERE 授權碼 = N'" & SQL字串(PA20) & "'"
        CmdSet_For_dr()
    End Sub

End Module
