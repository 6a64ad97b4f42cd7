Imports System.Data.SqlClient

''' <summary>
''' Runs the SQL for department contact letters with their pictures, and for meeting records with
''' their action owners and pictures. Each procedure takes no arguments. It opens one of several
''' connections, writes a statement into the shared SQL1 from shared values such as PA1–PA10, BL1,
''' BL2, SQL2, gUserName and DTP, then calls CmdSet_For_dr or CmdSet_For_DGV. Callers must set those
''' shared values before calling. Letter and meeting rows are reached through ConnOpen_管理SQL, while
''' picture rows go through ConnOpen_工程圖庫SQL and are keyed by the same number plus 項次.
''' </summary>
Module SQL_公司章程管理

    ''' <summary>
    ''' ORDER BY 項次 DESC puts the largest 項次 for the letter first, so the first row read is the last
    ''' picture number used; no rows means the letter has no pictures yet.
    ''' </summary>
    Friend Sub SQL_聯絡函圖片最後一筆編號查詢()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 項次 FROM 聯絡函圖片 WHERE 聯絡單號 LIKE '" & PA1 & "'  ORDER BY 項次 DESC"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' OPENROWSET BULK with SINGLE_BLOB makes SQL Server read the whole file as one binary value in
    ''' BULKCOLUMN, so the path is resolved on the database server's machine, not the client's.
    ''' GetFileName drops any folder from PA3 &amp; PA4: PA3 "D:\tmp\a" with PA4 ".png" gives
    ''' "a.png", which is then looked up after FTP物理位置 &amp; AA(2) and a backslash. Only the file
    ''' name goes through SQL字串.
    ''' </summary>
    Friend Sub SQL_聯絡函圖片入系統()
        ConnOpen_工程圖庫SQL()
        SQL1 = "INSERT INTO 聯絡函圖片 (聯絡單號, 項次, 圖片) SELECT N'" & PA1 & "', N'" & PA2 & "', 
                BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP物理位置 & AA(2) & "\" & SQL字串(IO.Path.GetFileName(PA3 & PA4)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Unlike SQL_會議圖片, this listing returns the image bytes as IMG next to Item.
    ''' </summary>
    Friend Sub SQL_聯絡函圖片()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 項次 AS Item, 圖片 AS IMG FROM 聯絡函圖片 WHERE 聯絡單號 LIKE '" & PA1 & "' ORDER BY 項次"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Matches both the letter number and 項次, so with plain values a single picture comes back; the
    ''' DESC order only matters if several rows match.
    ''' </summary>
    Friend Sub SQL_聯絡函圖片讀取()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 圖片 FROM 聯絡函圖片 WHERE 聯絡單號 LIKE '" & PA1 & "' AND 項次 LIKE '" & PA2 & "' ORDER BY 項次 DESC"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Reads the user table through the plain ConnOpen connection, not the 管理SQL one used for
    ''' letters.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_姓名_下拉清單()
        ConnOpen()
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE (部門 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Column captions come from 表頭 entries, and 圖片庫 keeps its own name. SQL2 is pasted between
    ''' FROM and ORDER BY, so it must be empty or a complete clause such as "WHERE 申請部門 LIKE N'X'".
    ''' </summary>
    Friend Sub SQL_部門聯絡函_清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [" & 表頭(99) & "], 申請部門 AS [" & 表頭(6) & "], 申請人 AS [" & 表頭(19) & "], 申請日期 AS [" & 表頭(20) & "], 
                       聯絡部門 AS [" & 表頭(7) & "], 聯絡人 AS [" & 表頭(4) & "], 主題 AS [" & 表頭(117) & "], 圖片庫 FROM 部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Each of these three lookups returns one text field of one letter; LIKE with a PA1 that holds
    ''' no % or _ behaves as an exact match.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_聯絡事項()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡事項 FROM 部門聯絡函 WHERE 聯絡函單號 LIKE '" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_部門聯絡函_擬辦()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 擬辦 FROM 部門聯絡函 WHERE 聯絡函單號 LIKE '" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_部門聯絡函_建議()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 建議 FROM 部門聯絡函 WHERE 聯絡函單號 LIKE '" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Because of LIKE, a % or _ in PA1 deletes every matching letter. Rows in 聯絡函圖片 for the letter
    ''' are not touched here.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_刪除()
        ConnOpen_管理SQL()
        SQL1 = "DELETE FROM 部門聯絡函 WHERE (聯絡函單號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' Existence check: any row back means the letter number is already in use.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_單號查詢()
        ConnOpen_管理SQL()
        SQL1 = "SELECT TOP (1)   聯絡函單號 FROM 部門聯絡函 WHERE (  聯絡函單號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' A new letter takes its department, applicant and date from 登入人部門, gUserName and DTP. 已作業,
    ''' 已驗收 and 長期執行 start as '0', and every review, approval and action field starts empty for the
    ''' later procedures to fill in. PA20 goes into 圖片庫.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_新增()
        ConnOpen_管理SQL()
        SQL1 = "INSERT INTO  部門聯絡函 (聯絡函單號, 申請部門, 申請人, 申請日期, 聯絡部門, 聯絡人, 主題, 聯絡事項, 審核人, 審核日期, 申請核准, 
                                         核准日期, 接收核准, 接收日期, 已作業, 已驗收, 長期執行, 執行部門, 執行人, 擬辦, 建議, 圖片庫) 
                VALUES (N'" & PA1 & "',N'" & 登入人部門 & "',N'" & gUserName & "',N'" & DTP & "',N'" & PA2 & "',N'" & PA3 & "',N'',N'',N'',N''
                       ,N'',N'',N'',N'',N'0',N'0',N'0',N'',N'',N'',N'',N'" & PA20 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Same update as SQL_部門聯絡函_修改存檔 plus 執行部門 from PA3.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_修改聯絡事項()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  聯絡部門 = N'" & SQL字串(PA2) & "', 執行部門 = N'" & SQL字串(PA3) & "', 聯絡人 = N'" & SQL字串(PA4) & "', 主題 = N'" & SQL字串(PA5) & "', 
                                           聯絡事項 = N'" & SQL字串(PA6) & "' 
                WHERE (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' PA3 is not used here, so 執行部門 keeps its stored value.
    ''' </summary>
    Friend Sub SQL_部門聯絡函_修改存檔()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  聯絡部門 = N'" & SQL字串(PA2) & "', 聯絡人 = N'" & SQL字串(PA4) & "', 主題 = N'" & SQL字串(PA5) & "', 聯絡事項 = N'" & SQL字串(PA6) & "' WHERE (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()

    End Sub

    Friend Sub SQL_部門聯絡函一覽表_清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT  聯絡函單號 AS [" & 表頭(99) & "], 申請部門 AS [" & 表頭(6) & "], 申請人 AS [" & 表頭(19) & "], 申請日期 AS [" & 表頭(20) & "], 
                        聯絡部門 AS [" & 表頭(7) & "], 聯絡人 AS [" & 表頭(4) & "], 主題 AS [" & 表頭(117) & "], 已作業 AS [" & 表頭(72) & "], 
                        已驗收 AS [" & 表頭(187) & "], 長期執行 AS [" & 表頭(5) & "], 執行部門, 執行人, 圖片庫 
                FROM    部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()

    End Sub

    ''' <summary>
    ''' BL1 is written into 已驗收 as text.
    ''' </summary>
    Friend Sub SQL_部門聯絡函一覽表_已驗收()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  已驗收 = N'" & BL1 & "' WHERE (聯絡函單號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Sets 已作業 from BL1 and 長期執行 from BL2 in one statement.
    ''' </summary>
    Friend Sub SQL_部門聯絡函一覽表_已作業()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  已作業 = N'" & BL1 & "',  長期執行 = N'" & BL2 & "' WHERE (聯絡函單號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()

    End Sub

    Friend Sub SQL_部門聯絡函一覽表_擬辦存檔()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE  部門聯絡函 SET  擬辦 = N'" & SQL字串(PA2) & "', 執行部門 = N'" & SQL字串(PA3) & "', 執行人 = N'" & SQL字串(PA4) & "' WHERE  (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_部門聯絡函部門主管審核_清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [" & 表頭(99) & "], 申請部門 AS [" & 表頭(6) & "], 申請人 AS [" & 表頭(19) & "], 申請日期 AS [" & 表頭(20) & "], 
                       聯絡部門 AS [" & 表頭(7) & "], 聯絡人 AS [" & 表頭(4) & "], 主題 AS [" & 表頭(117) & "], 圖片庫 FROM 部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Approval records the current user and DTP as reviewer and date, and stores PA2 in 建議.
    ''' </summary>
    Friend Sub SQL_部門聯絡函部門主管審核_外發審核()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  審核人 = N'" & gUserName & "', 審核日期 = N'" & DTP & "', 建議 = N'" & SQL字串(PA2) & "' WHERE (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' Rejection writes the same fields but prefixes the reviewer with "作廢-": user "Lin" is stored
    ''' as "作廢-Lin", so the outcome and the name share one column.
    ''' </summary>
    Friend Sub SQL_部門聯絡函部門主管審核_外發未准()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  審核人 = N'作廢-" & gUserName & "', 審核日期 = N'" & DTP & "', 建議 = N'" & SQL字串(PA2) & "' WHERE (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' Acceptance records the receiver and date, and stores the plan, executing department and
    ''' executor from PA2–PA4.
    ''' </summary>
    Friend Sub SQL_部門聯絡函部門主管審核_接收確認()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE  部門聯絡函 SET  接收核准 = N'" & gUserName & "', 接收日期 = N'" & DTP & "', 擬辦 = N'" & SQL字串(PA2) & "', 執行部門 = N'" & SQL字串(PA3) & "', 執行人 = N'" & SQL字串(PA4) & "'
                WHERE  (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Same "作廢-" prefix rule as the rejection above, applied to 接收核准. Only 擬辦 is updated, and 執行部門
    ''' and 執行人 keep their values.
    ''' </summary>
    Friend Sub SQL_部門聯絡函部門主管審核_無法執行()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  接收核准 = N'作廢-" & gUserName & "', 接收日期 = N'" & DTP & "', 擬辦 = N'" & SQL字串(PA2) & "' WHERE (聯絡函單號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_聯絡函最高主管核准_清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 聯絡函單號 AS [" & 表頭(99) & "], 申請部門 AS [" & 表頭(6) & "], 申請人 AS [" & 表頭(19) & "], 申請日期 AS [" & 表頭(20) & "], 
                       聯絡部門 AS [" & 表頭(7) & "], 聯絡人 AS [" & 表頭(4) & "], 主題 AS [" & 表頭(117) & "], 執行部門, 執行人, 圖片庫 
                FROM   部門聯絡函 " & SQL2 & " ORDER BY 聯絡函單號 DESC"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Final approval fills 申請核准 and 核准日期. The refusal below uses the same "作廢-" prefix.
    ''' </summary>
    Friend Sub SQL_聯絡函最高主管核准_審核()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  申請核准 = N'" & gUserName & "', 核准日期 = N'" & DTP & "' WHERE (聯絡函單號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_聯絡函最高主管核准_未准()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 部門聯絡函 SET  申請核准 = N'作廢-" & gUserName & "', 核准日期 = N'" & DTP & "' WHERE (聯絡函單號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' SQL2 works the same way as in the letter lists. Rows come newest 時間 first, then by meeting
    ''' number.
    ''' </summary>
    Friend Sub SQL_會議記錄清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 會議編號, 時間 AS [" & 表頭(116) & "], 地點, 會議項目 AS [" & 表頭(155) & "], 細項說明, 執行時間 AS [" & 表頭(10) & "], 執行情況 AS [" & 表頭(17) & "], 
                       預計完成 AS [" & 表頭(3) & "], 備註 AS [" & 表頭(14) & "], 已完成 AS [" & 表頭(159) & "], 長期執行 AS [" & 表頭(5) & "], 圖片庫 
                FROM   會議記錄控制表 " & SQL2 & " ORDER BY 時間 DESC, 會議編號"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Existence check for a meeting number.
    ''' </summary>
    Friend Sub SQL_會議記錄_單號查詢()
        ConnOpen_管理SQL()
        SQL1 = "SELECT TOP (1) 會議編號 FROM 會議記錄控制表 WHERE (會議編號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' GROUP BY returns each location once, sorted, for a dropdown.
    ''' </summary>
    Friend Sub SQL_會議記錄_會議地點()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 地點 FROM 會議記錄控制表 GROUP BY 地點 ORDER BY 地點"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' BL1 and BL2 go into 已完成 and 長期執行 without passing through SQL字串.
    ''' </summary>
    Friend Sub SQL_會議記錄新增()
        ConnOpen_管理SQL()
        SQL1 = "INSERT INTO  會議記錄控制表 (會議編號, 時間, 地點, 會議項目, 細項說明, 執行時間, 執行情況, 預計完成, 備註, 已完成, 長期執行, 圖片庫) 
                VALUES (N'" & SQL字串(PA1) & "', N'" & SQL字串(PA2) & "', N'" & SQL字串(PA3) & "', N'" & SQL字串(PA4) & "', N'" & SQL字串(PA5) & "', N'" & SQL字串(PA6) & "', N'" & SQL字串(PA7) & "', N'" & SQL字串(PA8) & "', 
                        N'" & SQL字串(PA9) & "', N'" & BL1 & "', N'" & BL2 & "', N'" & SQL字串(PA10) & "')"
        CmdSet_For_dr()

    End Sub

    Friend Sub SQL_會議記錄修改()
        ConnOpen_管理SQL()
        SQL1 = "UPDATE 會議記錄控制表 SET 時間 = N'" & SQL字串(PA2) & "', 地點 = N'" & SQL字串(PA3) & "', 會議項目 = N'" & SQL字串(PA4) & "', 細項說明 = N'" & SQL字串(PA5) & "', 執行時間 = N'" & SQL字串(PA6) & "', 
                                          執行情況 = N'" & SQL字串(PA7) & "', 預計完成 = N'" & SQL字串(PA8) & "', 備註 = N'" & SQL字串(PA9) & "', 已完成 = N'" & BL1 & "', 長期執行 = N'" & BL2 & "'
                WHERE (會議編號 LIKE '" & SQL字串(PA1) & "')"
        CmdSet_For_dr()

    End Sub

    ''' <summary>
    ''' Removes the meeting row, its executor rows and its picture rows, in that order. The picture
    ''' table is reached through ConnOpen_工程圖庫SQL, so a separate ConnOpen comes before that delete.
    ''' </summary>
    Friend Sub SQL_會議記錄刪除()
        ConnOpen_管理SQL()
        SQL1 = "DELETE 會議記錄控制表 WHERE (會議編號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
        ConnOpen_管理SQL()
        SQL1 = "DELETE 會議決議執行人 WHERE (會議編號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
        ConnOpen_工程圖庫SQL()
        SQL1 = "DELETE 會議記錄圖片 WHERE (會議編號 LIKE '" & PA1 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' NOT LIKE '' drops empty strings, and NULLs drop too because the comparison is unknown. GROUP
    ''' BY leaves distinct values.
    ''' </summary>
    Friend Sub SQL_會議記錄_執行時間_下拉清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 執行時間 FROM 會議記錄控制表 WHERE 執行時間 NOT LIKE '' GROUP BY 執行時間 ORDER BY 執行時間"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Drops any value whose first character is a digit, so "12 weeks" is excluded while "TBD"
    ''' stays.
    ''' </summary>
    Friend Sub SQL_會議記錄_預計完成_下拉清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 預計完成 FROM 會議記錄控制表 
                WHERE 預計完成 NOT LIKE '' AND 預計完成 NOT LIKE '1%' AND 預計完成 NOT LIKE '2%' AND 預計完成 NOT LIKE '3%' AND 預計完成 NOT LIKE '4%' AND 
                      預計完成 NOT LIKE '5%' AND 預計完成 NOT LIKE '6%' AND 預計完成 NOT LIKE '7%' AND 預計完成 NOT LIKE '8%' AND 預計完成 NOT LIKE '9%' AND 
                      預計完成 NOT LIKE '0%' GROUP BY 預計完成 ORDER BY 預計完成"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_會議記錄_執行情況_下拉清單()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 執行情況 FROM 會議記錄控制表 WHERE 執行情況 NOT LIKE '' GROUP BY 執行情況 ORDER BY 執行情況"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' The dot is literal in LIKE, so only departments starting with "9." are left out. Names come
    ''' ordered by department.
    ''' </summary>
    Friend Sub SQL_會議記錄_姓名_下拉清單()
        ConnOpen()
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE (部門 NOT LIKE '9.%') ORDER BY 部門"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Checks whether this meeting item already has an executor row, matched on both number and 項次.
    ''' </summary>
    Friend Sub SQL_會議決議執行人_單號查詢()
        ConnOpen_管理SQL()
        SQL1 = "SELECT TOP (1) 會議編號 FROM 會議決議執行人 WHERE (會議編號 LIKE '" & PA1 & "' AND 項次 LIKE '" & PA2 & "')"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_會議決議執行人新增()
        ConnOpen_管理SQL()
        SQL1 = "INSERT INTO  會議決議執行人 (會議編號, 項次, 執行人) VALUES (N'" & PA1 & "', N'" & PA2 & "', N'" & PA3 & "')"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Filters on meeting and executor but not 項次, so that person is removed from every item of the
    ''' meeting.
    ''' </summary>
    Friend Sub SQL_會議決議執行人刪除()
        ConnOpen_管理SQL()
        SQL1 = "DELETE 會議決議執行人 WHERE 會議編號 LIKE '" & PA1 & "' AND 執行人 LIKE N'" & PA3 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_會議決議執行人()
        ConnOpen_管理SQL()
        SQL1 = "SELECT 項次, 執行人 FROM 會議決議執行人 WHERE 會議編號 LIKE '" & PA1 & "' ORDER BY 項次"
        CmdSet_For_DGV()
    End Sub

    ''' <summary>
    ''' Returns only item numbers, not the image data.
    ''' </summary>
    Friend Sub SQL_會議圖片()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 項次 AS Item FROM 會議記錄圖片 WHERE 會議編號 LIKE '" & PA1 & "' ORDER BY 項次"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_會議圖片最後一筆編號查詢()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 項次 FROM 會議記錄圖片 WHERE 會議編號 LIKE '" & PA1 & "' ORDER BY 項次 DESC"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' The file name comes from the 會議記錄 form's text boxes instead of PA3/PA4, so that form must
    ''' hold the file being imported.
    ''' </summary>
    Friend Sub SQL_會議圖片入系統()
        ConnOpen_工程圖庫SQL()
        SQL1 = "INSERT INTO 會議記錄圖片 (會議編號, 項次, 圖片) SELECT N'" & PA1 & "', N'" & PA2 & "', 
                BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP物理位置 & AA(2) & "\" & SQL字串(IO.Path.GetFileName(會議記錄.檔案名稱_tb.Text & 會議記錄.副檔名_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_會議圖片讀取()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 圖片 FROM 會議記錄圖片 WHERE 會議編號 LIKE '" & PA1 & "' AND 項次 LIKE '" & PA2 & "' ORDER BY 項次 DESC"
        CmdSet_For_dr()
    End Sub

End Module
