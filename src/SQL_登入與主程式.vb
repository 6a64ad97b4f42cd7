''' <summary>
''' Builds the SQL text for login checks and for the main screen's to-do grids, one query per Sub,
''' and hands it to shared execution helpers. Each Sub follows the same order: open a connection
''' with ConnOpen or ConnOpen_管理SQL, assign the query to the shared SQL1 variable, then call
''' CmdSet_For_dr for single lookups or CmdSet_For_DGV for grid results. Those helpers take no
''' arguments, so SQL1 must be set before they run, and each Sub overwrites whatever query the
''' previous one left there. Values from LoginForm1, the main form, or globals such as gUserName and
''' 登入人部門 are spliced straight into the query text.
''' </summary>
Module SQL_登入與主程式
    Friend Sub SQL_FTP伺服器登入位置()
        ConnOpen()
        ' 地區 is matched with LIKE but no added wildcard, so the chosen region must equal the
        ' stored value. Replace doubles each single quote, so text like ab'c becomes ab''c and
        ' stays inside the N'...' literal.
        SQL1 = "SELECT  FTP地址, FTP帳號, FTP密碼, FTP物理位置 FROM FTP資料庫管理 WHERE 地區 LIKE N'" & Replace(LoginForm1.伺服器區域_cb.Text, "'", "''") & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_使用者權限宣告()
        ConnOpen()
        ' The selected columns are whatever 登入權限 holds at call time, so it must be assigned before
        ' this runs. The row is found by the account typed on LoginForm1.
        SQL1 = "SELECT " & 登入權限 & " FROM 使用者權限管理表 WHERE (帳號 = '" & Replace(LoginForm1.帳號_tb.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_使用者級別宣告()
        ConnOpen()
        SQL1 = "SELECT 級別 FROM 使用者權限管理表 WHERE (帳號 = '" & Replace(LoginForm1.帳號_tb.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刷卡登入()
        ConnOpen()
        ' The card number is read from the same account textbox. A swiped card therefore fills
        ' 帳號_tb, and this query turns it back into the 帳號 and 密碼 stored for that card.
        SQL1 = "SELECT 帳號, 密碼 FROM 使用者權限管理表 WHERE (ID卡號 = '" & Replace(LoginForm1.帳號_tb.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_電腦綁定()
        ConnOpen()
        ' PA2, PA3 and PA4 hold the disk ID, serial and type to match. A MAC碼 is returned only
        ' when all three equal a stored row.
        SQL1 = "SELECT MAC碼 FROM 系統綁定電腦資訊 WHERE 硬碟ID LIKE N'" & Replace(PA2, "'", "''") & "' AND 硬碟序列 LIKE N'" & Replace(PA3, "'", "''") & "' AND 磁盘型態 LIKE N'" & Replace(PA4, "'", "''") & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_帳號讀取()
        ConnOpen()
        SQL1 = "SELECT 帳號, 姓名 FROM 使用者權限管理表 ORDER BY 姓名"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_使用者級別宣告_主畫面()
        ConnOpen()
        ' This is the main-screen variant: the user is found by 姓名 from 使用者1_cb instead of by 帳號,
        ' so users sharing a name would all match.
        SQL1 = "SELECT 級別 FROM 使用者權限管理表 WHERE (姓名 = '" & Replace(My.Forms.HX_VALMELOR_ERP_SYS.使用者1_cb.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_使用者權限宣告_主畫面()
        ConnOpen()
        SQL1 = "SELECT " & 登入權限 & " FROM 使用者權限管理表 WHERE (姓名 = '" & Replace(My.Forms.HX_VALMELOR_ERP_SYS.使用者1_cb.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    '以下都找dgv
#Region "請購單與採購讀取"
    Friend Sub SQL_請購單申請未核准單數()
        ConnOpen()
        ' Lists only requisitions whose 核准人 is the empty string; LIKE N'' does not match NULL. The
        ' inner join with QQQ keeps those whose applicant's 職稱 the current gUserName holds with 授權
        ' = 1. Newest numbers come first.
        SQL1 = "SELECT      請購單控制表.請購單號 AS [NO.], 請購單控制表.需求日期 AS [需求 / Need], 請購單控制表.合約號, 
                            合約控制表.工程名稱_中, 合約控制表.工程名稱_英
                FROM        請購單控制表 INNER JOIN 使用者權限管理表 ON 請購單控制表.申請人 = 使用者權限管理表.姓名 INNER JOIN
                           (SELECT  姓名, 帳號, 職稱, 時效, 授權  FROM  系統跨部門權限表  WHERE  (姓名 LIKE N'" & Replace(gUserName, "'", "''") & "') AND (授權 = 1)) AS QQQ ON 
                            使用者權限管理表.職稱 = QQQ.職稱 INNER JOIN 合約控制表 ON 請購單控制表.合約號 = 合約控制表.合約編號
                WHERE      (請購單控制表.核准人 LIKE N'')
                ORDER BY    [NO.] DESC"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_採購單單數()
        ConnOpen()
        ' Lists approved requisitions, excluding approvals starting with 作廢, that still have
        ' unpurchased lines (已採購 NULL or 0) whose material group has a 規格庫編號. The WHERE tests on
        ' 請購單控制表 reject detail rows the right outer join left without a control row. GROUP BY
        ' collapses the lines to one row per requisition.
        SQL1 = "SELECT      請購單明細表.請購單號 AS [NO.], 請購單控制表.核准日期 AS [核准 / Approved], 請購單控制表.合約號, 
                            合約控制表.工程名稱_中, 合約控制表.工程名稱_英
                FROM        合約控制表 INNER JOIN 請購單控制表 ON 合約控制表.合約編號 = 請購單控制表.合約號 RIGHT OUTER JOIN
                            請購單明細表 LEFT OUTER JOIN 採購單明細表 ON 請購單明細表.項次 = 採購單明細表.項次 AND 
                            請購單明細表.請購單號 = 採購單明細表.請購單號 LEFT OUTER JOIN 物料圖庫 ON 請購單明細表.群組原則 = 物料圖庫.料號原則 ON 
                            請購單控制表.請購單號 = 請購單明細表.請購單號 LEFT OUTER JOIN
                            物料編碼庫 ON 請購單明細表.群組原則 = 物料編碼庫.料號原則 LEFT OUTER JOIN
                            倉儲分區控制表 ON 請購單明細表.用途 = 倉儲分區控制表.倉名編號 LEFT OUTER JOIN
                            物料規格表 ON 請購單明細表.料號 = 物料規格表.料號 LEFT OUTER JOIN
                            物料資訊控制表 ON 請購單明細表.群組原則 = 物料資訊控制表.料號原則
                WHERE      (請購單控制表.核准人 NOT LIKE N'') AND (請購單控制表.核准人 NOT LIKE N'作廢%') AND (請購單明細表.已採購 IS NULL OR
                            請購單明細表.已採購 = 0) AND (物料資訊控制表.規格庫編號 IS NOT NULL)
                GROUP BY    請購單明細表.請購單號, 請購單控制表.核准日期, 請購單控制表.合約號, 合約控制表.工程名稱_中, 合約控制表.工程名稱_英
                ORDER BY    [NO.]"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_採購核准11()
        ConnOpen()
        ' This is the first approval stage: unapproved orders that already name a supplier and
        ' whose 一級核准 is empty or NULL.
        SQL1 = "SELECT      採購單控制表.採購單號 AS [NO.], 採購單控制表.需求日期 AS [需求 / Need], 供應商資料表.公司名
                FROM        採購單控制表 INNER JOIN
                            供應商資料表 ON 採購單控制表.供應商編號 = 供應商資料表.供應商編碼
                WHERE      (採購單控制表.核准 LIKE N'') AND (採購單控制表.供應商編號 NOT LIKE N'') AND (採購單控制表.一級核准 LIKE N'' OR
                            採購單控制表.一級核准 IS NULL)
                ORDER BY    [NO.] DESC"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_採購核准12()
        ConnOpen()
        ' This is the second stage: orders with 一級核准 filled but 核准 still empty. An order moves
        ' here from 採購核准11 once first-level approval is written.
        SQL1 = "SELECT      採購單控制表.採購單號 AS [NO.], 採購單控制表.需求日期 AS [需求 / Need], 供應商資料表.公司名
                FROM        採購單控制表 INNER JOIN
                            供應商資料表 ON 採購單控制表.供應商編號 = 供應商資料表.供應商編碼
                WHERE      (採購單控制表.核准 LIKE N'') AND (採購單控制表.一級核准 NOT LIKE N'')
                ORDER BY    [NO.] DESC"
        CmdSet_For_DGV()
    End Sub
#End Region

#Region "聯絡函"
    Friend Sub SQL_未審_聯絡函()
        ' Levels 3 and below see every department, while higher levels get an extra 申請部門 filter.
        ' For example, "2" takes the first clause and "5" the second. CInt throws if 登入人級別 is not
        ' numeric.
        If CInt(登入人級別) <= 3 Then
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 LIKE N'') AND (審核人 NOT LIKE N'作廢%') "
        Else
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND (申請部門 LIKE N'" & Replace(登入人部門, "'", "''") & "') "
        End If
        ' Letters are read through ConnOpen_管理SQL rather than ConnOpen. SQL2 must be built first
        ' because it is concatenated into SQL1.
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [NO.], 申請人 AS [申請/Application], 聯絡事項  FROM 部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_未收_聯絡函()
        If CInt(登入人級別) <= 3 Then
            ' These are unreceived letters: reviewed, but 接收核准 still empty. Lower levels are
            ' filtered by the receiving 聯絡部門, not the applying one.
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 NOT LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND 
                           (接收核准 LIKE N'') AND (接收核准 NOT LIKE N'作廢%') "
        Else
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 NOT LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND 
                           (聯絡部門 LIKE N'" & Replace(登入人部門, "'", "''") & "') AND (接收核准 LIKE N'') AND (接收核准 NOT LIKE N'作廢%') "
        End If
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [NO.], 聯絡人 AS [聯繫/Connection], 聯絡事項  FROM 部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_未執行_聯絡函()
        If CInt(登入人級別) <= 3 Then
            ' These letters are received but not yet carried out, marked by 已作業 = 0.
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 NOT LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND 
                           (接收核准 NOT LIKE N'') AND (接收核准 NOT LIKE N'作廢%') AND (已作業 = 0) "
        Else
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 NOT LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND 
                           (聯絡部門 LIKE N'" & Replace(登入人部門, "'", "''") & "') AND (接收核准 NOT LIKE N'') AND (接收核准 NOT LIKE N'作廢%') AND (已作業 = 0) "
        End If
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [NO.], 執行人 AS [執行/Implement], 聯絡事項 FROM 部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_未驗收_聯絡函()
        If CInt(登入人級別) <= 3 Then
            ' These letters are carried out (已作業 = 1) but not yet accepted (已驗收 = 0). The grid
            ' shows 審核人 under the acceptance heading.
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 NOT LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND 
                           (接收核准 NOT LIKE N'') AND (接收核准 NOT LIKE N'作廢%') AND (已作業 = 1) AND (已驗收 = 0) "
        Else
            SQL2 = " WHERE (主題 NOT LIKE N'') AND (聯絡事項 NOT LIKE N'') AND (審核人 NOT LIKE N'') AND (審核人 NOT LIKE N'作廢%') AND 
                           (聯絡部門 LIKE N'" & Replace(登入人部門, "'", "''") & "') AND (接收核准 NOT LIKE N'') AND (接收核准 NOT LIKE N'作廢%') AND 
                           (已作業 = 1) AND (已驗收 = 0) "
        End If
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [NO.], 審核人 AS [驗收/Acceptance], 聯絡事項 FROM 部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub
#End Region


    Friend Sub SQL_合約未請款1()
        ConnOpen()
        ' The five 合約未請款 queries differ only in the payment column tested: an active contract is
        ' listed while that column is nonzero or NULL. Here 合約停止 = 0 excludes a NULL stop flag,
        ' unlike later queries that accept NULL.
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (合約停止 = 0) AND (預付款 <> 0 OR 預付款 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未請款2()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (合約停止 = 0) AND (到貨款 <> 0 OR 到貨款 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未請款3()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (合約停止 = 0) AND (施工款 <> 0 OR 施工款 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未請款4()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (合約停止 = 0) AND (驗收款 <> 0 OR 驗收款 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未請款5()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (合約停止 = 0) AND (保留款 <> 0 OR 保留款 IS NULL)"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約未驗收()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (合約停止 = 0) AND (驗收結果 = 0 OR 驗收結果 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未指定主管()
        ConnOpen()
        SQL1 = "SELECT 合約編號, 工程主管, 工程名稱_中, 工程名稱_英 FROM 合約控制表 WHERE (合約停止 = 0) AND (工程主管 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約保固未簽()
        ConnOpen()
        ' The sign-back queries consider only released contracts (報價放行 = 1) and treat a NULL
        ' sign-back or stop flag like 0.
        SQL1 = "SELECT 合約編號, 工程主管, 工程名稱_中, 工程名稱_英 FROM 合約控制表 WHERE (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) AND (保固簽回 = 0 OR 保固簽回 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約驗收單未簽回()
        ConnOpen()
        SQL1 = "SELECT 合約編號, 工程主管, 工程名稱_中, 工程名稱_英 FROM 合約控制表 WHERE (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) AND (驗收簽回 = 0 OR 驗收簽回 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未簽回()
        ConnOpen()
        SQL1 = "SELECT 合約編號, 工程主管, 工程名稱_中, 工程名稱_英 FROM 合約控制表 WHERE (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) AND (合約簽回 = 0 OR 合約簽回 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_報價未簽回()
        ConnOpen()
        SQL1 = "SELECT 合約編號, 工程主管, 工程名稱_中, 工程名稱_英 FROM 合約控制表 WHERE (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) AND (報價簽回 = 0 OR 報價簽回 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_報價未完成()
        ConnOpen()
        ' Lists contracts flagged 合約停止 = 1, the opposite of the active filter used elsewhere in
        ' this module.
        SQL1 = "SELECT 合約編號, 工程主管, 工程名稱_中, 工程名稱_英 FROM 合約控制表 WHERE (合約停止 = 1)"
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_合約未設利潤()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (利潤比1 = 0 OR 利潤比1 IS NULL) AND (合約停止 = 0 OR 合約停止 IS NULL)"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_合約未放行()
        ConnOpen()
        SQL1 = "SELECT  合約編號, 工程主管, 工程名稱_中, 工程名稱_英  FROM  合約控制表  WHERE  (報價放行 = 0 OR 報價放行 IS NULL) AND (合約停止 = 0 OR 合約停止 IS NULL)"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' QQ pairs progress and responsibility rows from the [PROJECT-SYS] database. The full outer
    ''' join leaves QQ.項目負責 NULL for contracts with no responsible entry, and the 合約停止 = 0 test
    ''' drops rows present only on the QQ side. Only active, not-yet-accepted contracts are shown.
    ''' </summary>
    Friend Sub SQL_工程進度表未開()
        ConnOpen()
        '下面是工程未設定責任人
        SQL1 = "SELECT  合約控制表.合約編號, 合約控制表.工程主管, 合約控制表.工程名稱_中, 合約控制表.工程名稱_英
                FROM    合約控制表 FULL OUTER JOIN
                       (SELECT   [PROJECT-SYS].dbo.工程進度表.合約編號, [PROJECT-SYS].dbo.工程責任表.項目負責
                        FROM     [PROJECT-SYS].dbo.工程進度表 INNER JOIN [PROJECT-SYS].dbo.工程責任表 ON 
                                 [PROJECT-SYS].dbo.工程進度表.合約編號 = [PROJECT-SYS].dbo.工程責任表.合約編號
                        GROUP BY [PROJECT-SYS].dbo.工程進度表.合約編號, [PROJECT-SYS].dbo.工程責任表.項目負責) AS QQ ON 
                        合約控制表.合約編號 = QQ.合約編號
                WHERE  (合約控制表.合約停止 = 0) AND (合約控制表.驗收結果 = 0 OR 合約控制表.驗收結果 IS NULL) AND (QQ.項目負責 IS NULL)"
        CmdSet_For_DGV()
    End Sub

End Module
