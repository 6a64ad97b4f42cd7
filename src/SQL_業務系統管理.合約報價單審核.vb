Partial Module SQL_業務系統管理

    Private Const 合約清單_放行欄位 As String = "合約編號, 約號甲方, 約號排序, 約號尾序, 報價說明, 客戶名稱, 負責人A, 工程地點, 客戶地址, 工程名稱_中, 工程名稱_英, 負責人B,
                    我司地址, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 逾期_中, 最高扣罰_中, 逾期_英, 最高扣罰_英, 減價, 工程廠區,
                    頁數, 立約日期, 合約種類, 合約停止, 簽回檔圖庫, 工程期, 報價簽回 AS 簽回"
    ''' <summary>
    ''' Column list for the billing grid. It holds the same contract fields as the release list but
    ''' in a different order, and it has neither 工程期 nor 簽回.
    ''' </summary>
    Private Const 合約清單_請款欄位 As String = "合約編號, 約號甲方, 約號排序, 約號尾序, 報價說明, 負責人A, 負責人B, 工程地點, 客戶地址, 工程名稱_中, 工程名稱_英, 我司地址,
                    工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 逾期_中, 逾期_英, 最高扣罰_中, 最高扣罰_英, 減價, 客戶名稱, 工程廠區,
                    頁數, 立約日期, 合約種類, 合約停止, 簽回檔圖庫"
    Private Const 合約清單_條件 As String = " WHERE (合約編號 LIKE @關鍵字 OR 客戶名稱 LIKE @關鍵字 OR 工程名稱_中 LIKE @關鍵字 OR 工程名稱_英 LIKE @關鍵字)
                    AND (約號甲方 LIKE @甲方) AND (工程期 LIKE @工程期 OR @工程期 = '%%')"

    ''' <summary>
    ''' Binds the three parameters that the shared clause uses, each wrapped for a substring match.
    ''' For example, PA = "A12" becomes "%A12%", which matches "XA123".
    ''' </summary>
    Private Sub 合約清單參數()
        SQL參數("@關鍵字", "%" & PA & "%")
        SQL參數("@甲方", "%" & PA46 & "%")
        SQL參數("@工程期", "%" & PA47 & "%")
    End Sub

#Region "合約報價單審核"
    Friend Sub SQL_合約清單_報價放行用()
        Call ConnOpen()
        ' Lists only contracts not yet released (報價放行 is 0 or NULL). Once SQL_合約清單_報價放行_存檔 sets
        ' the flag to 1, the contract drops out of this list and shows up in the billing and
        ' sign-back lists instead.
        SQL1 = "SELECT " & 合約清單_放行欄位 & " FROM 合約控制表" & 合約清單_條件 & " AND (報價放行 = 0 OR 報價放行 IS NULL) ORDER BY 合約編號 DESC"
        合約清單參數()
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約清單_報價放行_存檔()
        Call ConnOpen()
        ' Sets the release flag for the single contract keyed by PA. Other fields are left as they
        ' are.
        SQL1 = "UPDATE 合約控制表 SET 報價放行 = 1 WHERE 合約編號 = @合約編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價係數_下拉()
        Call ConnOpen()
        ' Lists the coefficient items of one contract in the order given by 流水號. Unlike the write
        ' methods, conn is not closed here.
        SQL1 = "SELECT 項目 FROM 合約報價係數 WHERE 合約號碼 = @合約號碼 ORDER BY 流水號"
        SQL參數("@合約號碼", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約修改2()
        Call ConnOpen()
        ' Rewrites every editable header field of the contract keyed by PA. 報價放行 and the payment
        ' amounts are not touched, so changing this statement does not change release or billing
        ' state.
        SQL1 = "UPDATE 合約控制表 SET 合約種類 = @合約種類, 客戶名稱 = @客戶名稱, 負責人A = @負責人A, 工程地點 = @工程地點, 客戶地址 = @客戶地址,
                       工程名稱_中 = @工程名稱_中, 工程名稱_英 = @工程名稱_英, 我司名稱 = @我司名稱, 負責人B = @負責人B, 我司地址 = @我司地址, 工程總價 = @工程總價,
                       第一期比例 = @比例1, 第二期比例 = @比例2, 第三期比例 = @比例3, 第四期比例 = @比例4, 第五期比例 = @比例5, 工期 = @工期, 逾期_中 = @逾期_中,
                       最高扣罰_中 = @最高扣罰_中, 逾期_英 = @逾期_英, 最高扣罰_英 = @最高扣罰_英, 減價 = @減價, 工程廠區 = @工程廠區, 頁數 = @頁數, 立約日期 = @立約日期,
                       約號甲方 = @甲方, 約號排序 = @排序, 約號尾序 = @尾序, 工程期 = @工程期, 合約停止 = @合約停止
                WHERE 合約編號 = @合約編號"
        SQL參數("@合約種類", PA12)
        SQL參數("@客戶名稱", PA36)
        SQL參數("@負責人A", PA35)
        SQL參數("@工程地點", PA34)
        SQL參數("@客戶地址", PA33)
        SQL參數("@工程名稱_中", PA32)
        SQL參數("@工程名稱_英", PA31)
        SQL參數("@我司名稱", PA30)
        SQL參數("@負責人B", PA29)
        SQL參數("@我司地址", PA28)
        ' Numeric columns go through Val and text columns are bound as strings. Val("") gives 0
        ' and Val("12.5%") gives 12.5, so blank boxes are saved as zero instead of failing.
        SQL參數("@工程總價", Val(PA27))
        SQL參數("@比例1", Val(PA26))
        SQL參數("@比例2", Val(PA25))
        SQL參數("@比例3", Val(PA24))
        SQL參數("@比例4", Val(PA23))
        SQL參數("@比例5", Val(PA22))
        SQL參數("@工期", Val(PA21))
        SQL參數("@逾期_中", PA20)
        SQL參數("@最高扣罰_中", PA19)
        SQL參數("@逾期_英", PA18)
        SQL參數("@最高扣罰_英", PA17)
        SQL參數("@減價", PA16)
        SQL參數("@工程廠區", PA15)
        SQL參數("@頁數", PA14)
        SQL參數("@立約日期", PA13)
        SQL參數("@甲方", PA46)
        SQL參數("@排序", PA44)
        SQL參數("@尾序", PA45)
        SQL參數("@工程期", PA47)
        ' BL1 is bound to 合約停止. That same flag decides which list, SQL_甲1 or SQL_甲2, shows the
        ' contract's party.
        SQL參數("@合約停止", BL1)
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算分表重複查詢()
        Call ConnOpen()
        ' Looks for an existing sheet with the same name 試算表 within the contract, so callers can
        ' reject duplicate names.
        SQL1 = "SELECT 試算表, 表號, 係數 FROM 合約試算分表 WHERE 合約編號 = @合約編號 AND 試算表 = @試算表"
        SQL參數("@合約編號", PA)
        SQL參數("@試算表", PA3)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算分表_最後一筆資料()
        Call ConnOpen()
        ' Returns at most one row, the highest 表號 for the contract. It returns no rows when the
        ' contract has no sheets yet.
        SQL1 = "SELECT TOP (1) 表號 FROM 合約試算分表 WHERE 合約編號 = @合約編號 ORDER BY 表號 DESC"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算分表_試算表修改()
        Call ConnOpen()
        SQL1 = "UPDATE 合約試算分表 SET 試算表 = @試算表 WHERE 合約編號 = @合約編號 AND 表號 = @表號"
        SQL參數("@試算表", PA1)
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算控制表重複查詢()
        Call ConnOpen()
        ' The column name [樓層/迴路] needs brackets because of the slash. This checks for a duplicate
        ' floor or circuit name within a single sheet.
        SQL1 = "SELECT 表頭, [樓層/迴路] FROM 合約試算控制表 WHERE 合約編號 = @合約編號 AND 表號 = @表號 AND [樓層/迴路] = @樓層"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        SQL參數("@樓層", PA4)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算控制表_最後一筆資料()
        Call ConnOpen()
        ' Highest 表頭 within one sheet of one contract. It returns no rows when the sheet is empty.
        SQL1 = "SELECT TOP (1) 表頭 FROM 合約試算控制表 WHERE 合約編號 = @合約編號 AND 表號 = @表號 ORDER BY 表頭 DESC"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算控制表_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 合約試算控制表 (合約編號, 表號, 表頭, [樓層/迴路]) VALUES (@合約編號, @表號, @表頭, @樓層)"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        SQL參數("@表頭", PA5)
        SQL參數("@樓層", PA4)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算控制表_樓層迴路修改()
        Call ConnOpen()
        ' Renames the floor or circuit of the row that 表頭 identifies. The key spans three columns,
        ' so PA, PA2 and PA5 must all match.
        SQL1 = "UPDATE 合約試算控制表 SET [樓層/迴路] = @樓層 WHERE 合約編號 = @合約編號 AND 表號 = @表號 AND 表頭 = @表頭"
        SQL參數("@樓層", PA4)
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        SQL參數("@表頭", PA5)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算明細表查詢()
        Call ConnOpen()
        ' Builds the grid columns. The loop below appends A01 through A40, because Format(7, "00")
        ' gives "07". The LEFT OUTER JOIN keeps detail rows whose 料號 has no entry in 物料規格表; 品名 is
        ' NULL for them.
        Dim 欄 As String = "合約試算明細表.流水號, 合約試算明細表.料號, 物料規格表.料號原則 AS 品名"
        For i As Integer = 1 To 40
            欄 &= ", 合約試算明細表.A" & Format(i, "00")
        Next
        SQL1 = "SELECT " & 欄 & ", 合約試算明細表.係數, 合約試算明細表.Total FROM 合約試算明細表 LEFT OUTER JOIN 物料規格表 ON 合約試算明細表.料號 = 物料規格表.料號
                WHERE 合約試算明細表.合約編號 = @合約編號 AND 合約試算明細表.表號 = @表號 ORDER BY 合約試算明細表.流水號"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約試算明細表重複查詢()
        Call ConnOpen()
        ' Duplicate check on a material within one sheet. It returns the 流水號 of the existing row,
        ' if any.
        SQL1 = "SELECT 流水號 FROM 合約試算明細表 WHERE 合約編號 = @合約編號 AND 表號 = @表號 AND 料號 = @料號"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        SQL參數("@料號", PA6)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算明細表_新增物料()
        Call ConnOpen()
        ' Both strings start with ", " so they can be appended right after Total and right after
        ' its 0 value. Each of A01 through A40 starts at 0.
        Dim 欄 As String = "", 值 As String = ""
        For i As Integer = 1 To 40
            欄 &= ", A" & Format(i, "00")
            值 &= ", 0"
        Next
        ' The new 流水號 is the highest value across the whole table plus one, not the highest per
        ' contract. For example, a table maximum of 57 gives 58. An aggregate with no GROUP BY
        ' always yields one row, so an empty table gives ISNULL(NULL, 0) + 1 = 1.
        SQL1 = "INSERT INTO 合約試算明細表 (流水號, 合約編號, 表號, 料號, 係數, Total" & 欄 & ") SELECT ISNULL(MAX(流水號), 0) + 1, @合約編號, @表號, @料號, 0, 0" & 值 & " FROM 合約試算明細表"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        SQL參數("@料號", PA6)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算明細表_修改()
        Call ConnOpen()
        ' Maps @A1 through @A40 to PA2 through PA41, so that 值(i - 1) feeds column i. In this
        ' method PA1 holds 表號, PA42 holds Total and PA43 holds 流水號, which differs from the other
        ' methods where PA2 is 表號.
        Dim 值() As String = {PA2, PA3, PA4, PA5, PA6, PA7, PA8, PA9, PA10, PA11, PA12, PA13, PA14, PA15, PA16, PA17, PA18, PA19, PA20, PA21,
                             PA22, PA23, PA24, PA25, PA26, PA27, PA28, PA29, PA30, PA31, PA32, PA33, PA34, PA35, PA36, PA37, PA38, PA39, PA40, PA41}
        SQL1 = "UPDATE 合約試算明細表 SET 係數 = @係數, Total = @Total"
        For i As Integer = 1 To 40
            ' The column name is zero-padded but the parameter name is not. For i = 5 this appends
            ' ", A05 = @A5". Each value goes through Val, so a blank cell is saved as 0.
            SQL1 &= ", A" & Format(i, "00") & " = @A" & i
            SQL參數("@A" & i, Val(值(i - 1)))
        Next
        SQL1 &= " WHERE 合約編號 = @合約編號 AND 表號 = @表號 AND 流水號 = @流水號"
        SQL參數("@係數", BL1)
        SQL參數("@Total", Val(PA42))
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA1)
        SQL參數("@流水號", Val(PA43))
        Call CmdSet_For_dr()
        conn.Close()
    End Sub
#End Region

#Region "合約請款單"
    Friend Sub SQL_合約清單_請款用()
        Call ConnOpen()
        ' Same filter as the release list, reversed: only contracts with 報價放行 = 1 can be billed.
        SQL1 = "SELECT " & 合約清單_請款欄位 & " FROM 合約控制表" & 合約清單_條件 & " AND (報價放行 = 1) ORDER BY 合約編號 DESC"
        合約清單參數()
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約明細新增()
        Call ConnOpen()
        ' Creates an empty detail line, with 內容 set to N'' and 比例 and 金額 set to 0. SQL_合約明細修改
        ' fills it in later, using the same three-part key.
        SQL1 = "INSERT INTO 合約明細表 (合約編號, 期數, 細項, 內容, 比例, 金額) VALUES (@合約編號, @期數, @細項, N'', 0, 0)"
        SQL參數("@合約編號", PA)
        SQL參數("@期數", PA1)
        SQL參數("@細項", Val(PA2))
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約明細刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 合約明細表 WHERE 合約編號 = @合約編號 AND 期數 = @期數 AND 細項 = @細項"
        SQL參數("@合約編號", PA)
        SQL參數("@期數", PA1)
        ' Commas are removed before Val because Val stops at the first comma. "1,005" becomes 1005
        ' here, where Val alone would give 1.
        SQL參數("@細項", Val(Replace(PA2, ",", "")))
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約明細修改()
        Call ConnOpen()
        SQL1 = "UPDATE 合約明細表 SET 內容 = @內容, 比例 = @比例, 金額 = @金額 WHERE 合約編號 = @合約編號 AND 期數 = @期數 AND 細項 = @細項"
        SQL參數("@內容", PA3)
        ' NU1 and NU2 are bound directly, without Val.
        SQL參數("@比例", NU1)
        SQL參數("@金額", NU2)
        SQL參數("@合約編號", PA)
        SQL參數("@期數", PA1)
        SQL參數("@細項", Val(PA2))
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_請款單查詢()
        Call ConnOpen()
        SQL1 = "SELECT 請款編號, 期數, 請款內容, 請款金額, 稅金, 請款總額, 比例, 付款期限, 申請日期, 其他意見, 合約編號 FROM 請款單 WHERE 合約編號 = @合約編號 ORDER BY 請款編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_請款單_最後一筆資料()
        Call ConnOpen()
        ' Latest 請款編號 over the whole table, not filtered by contract.
        SQL1 = "SELECT TOP (1) 請款編號 FROM 請款單 ORDER BY 請款編號 DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_請款單_最後一筆資料1()
        Call ConnOpen()
        ' Checks whether one particular 請款編號 already exists. It returns no rows when it does not.
        SQL1 = "SELECT 請款編號 FROM 請款單 WHERE 請款編號 = @請款編號"
        SQL參數("@請款編號", PA1)
        Call CmdSet_For_dr()
    End Sub

    Private Sub 請款單參數()
        SQL參數("@合約編號", PA)
        SQL參數("@請款編號", PA1)
        SQL參數("@期數", PA2)
        SQL參數("@請款內容", PA3)
        SQL參數("@請款金額", Val(PA4))
        SQL參數("@稅金", Val(PA5))
        SQL參數("@付款期限", PA6)
        SQL參數("@申請日期", PA7)
        SQL參數("@其他意見", PA8)
        SQL參數("@請款總額", Val(PA9))
        SQL參數("@比例", Val(PA10))
    End Sub

    Friend Sub SQL_請款單_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 請款單 (請款編號, 合約編號, 期數, 請款內容, 請款金額, 稅金, 付款期限, 申請日期, 其他意見, 請款總額, 比例)
                VALUES (@請款編號, @合約編號, @期數, @請款內容, @請款金額, @稅金, @付款期限, @申請日期, @其他意見, @請款總額, @比例)"
        請款單參數()
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_請款單_修改()
        Call ConnOpen()
        ' 合約編號 is also set by this update, so an invoice can be moved to another contract. The row
        ' is found only by 請款編號.
        SQL1 = "UPDATE 請款單 SET 合約編號 = @合約編號, 期數 = @期數, 請款內容 = @請款內容, 請款金額 = @請款金額, 稅金 = @稅金, 付款期限 = @付款期限,
                       申請日期 = @申請日期, 其他意見 = @其他意見, 請款總額 = @請款總額, 比例 = @比例 WHERE 請款編號 = @請款編號"
        請款單參數()
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_請款單_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 請款單 WHERE 請款編號 = @請款編號"
        SQL參數("@請款編號", PA1)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約請款_金額存檔()
        Call ConnOpen()
        ' Saves the billing totals back onto the contract. NU1 through NU4 are bound as they are,
        ' and PA1 through PA5 go through Val, so blank text is saved as 0.
        SQL1 = "UPDATE 合約控制表 SET 追加減 = @追加減, 結算金額 = @結算金額, 已請款 = @已請款, 剩餘款 = @剩餘款, 預付款 = @預付款, 到貨款 = @到貨款,
                       施工款 = @施工款, 驗收款 = @驗收款, 保留款 = @保留款 WHERE 合約編號 = @合約編號"
        SQL參數("@追加減", NU1)
        SQL參數("@結算金額", NU2)
        SQL參數("@已請款", NU3)
        SQL參數("@剩餘款", NU4)
        SQL參數("@預付款", Val(PA1))
        SQL參數("@到貨款", Val(PA2))
        SQL參數("@施工款", Val(PA3))
        SQL參數("@驗收款", Val(PA4))
        SQL參數("@保留款", Val(PA5))
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub
#End Region

#Region "附錄合約"
    Friend Sub SQL_合約清單()
        Call ConnOpen()
        ' Has no release filter, so both released and unreleased contracts are listed. The Chinese
        ' and English project names are aliased 工程 and Project.
        SQL1 = "SELECT 合約編號, 約號甲方, 約號排序, 約號尾序, 報價說明, 負責人A, 負責人B, 工程地點, 客戶地址, 工程名稱_中 AS 工程, 工程名稱_英 AS Project, 我司地址,
                       工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 逾期_中, 逾期_英, 最高扣罰_中, 最高扣罰_英, 減價, 客戶名稱, 工程廠區,
                       頁數, 立約日期, 合約種類 FROM 合約控制表" & 合約清單_條件 & " ORDER BY 合約編號 DESC"
        合約清單參數()
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_附錄合約_清單查詢()
        Call ConnOpen()
        SQL1 = "SELECT 合約編號, 附錄編號, 原合約金額, 追加減金額, 結算總金額, 其他內容, 建立日期, 停用 FROM 附錄合約 WHERE 合約編號 = @合約編號 ORDER BY 附錄編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_附錄合約_最後一筆資料()
        Call ConnOpen()
        ' Highest 附錄編號 within one contract. It returns no rows when the contract has no appendix.
        SQL1 = "SELECT TOP (1) 附錄編號 FROM 附錄合約 WHERE 合約編號 = @合約編號 ORDER BY 附錄編號 DESC"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_附錄合約_查詢()
        Call ConnOpen()
        ' Looks up 附錄編號 alone, without the contract. The update and delete also use it as the only
        ' key.
        SQL1 = "SELECT 附錄編號 FROM 附錄合約 WHERE 附錄編號 = @附錄編號"
        SQL參數("@附錄編號", PA1)
        Call CmdSet_For_dr()
    End Sub

    Private Sub 附錄合約參數()
        SQL參數("@合約編號", PA)
        SQL參數("@附錄編號", PA1)
        SQL參數("@原合約金額", Val(PA2))
        SQL參數("@追加減金額", Val(PA3))
        SQL參數("@結算總金額", Val(PA4))
        SQL參數("@其他內容", PA5)
        SQL參數("@建立日期", PA6)
        SQL參數("@停用", BL1)
    End Sub

    Friend Sub SQL_附錄合約_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO 附錄合約 (附錄編號, 合約編號, 原合約金額, 追加減金額, 結算總金額, 其他內容, 建立日期, 停用)
                VALUES (@附錄編號, @合約編號, @原合約金額, @追加減金額, @結算總金額, @其他內容, @建立日期, @停用)"
        附錄合約參數()
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_附錄合約_修改()
        Call ConnOpen()
        SQL1 = "UPDATE 附錄合約 SET 合約編號 = @合約編號, 原合約金額 = @原合約金額, 追加減金額 = @追加減金額, 結算總金額 = @結算總金額, 其他內容 = @其他內容,
                       建立日期 = @建立日期, 停用 = @停用 WHERE 附錄編號 = @附錄編號"
        附錄合約參數()
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_附錄合約_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 附錄合約 WHERE 附錄編號 = @附錄編號"
        SQL參數("@附錄編號", PA1)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub
#End Region

#Region "合約執行進度"
    Friend Sub SQL_甲1()
        Call ConnOpen()
        ' Parties that have at least one active contract. The condition 約號甲方 <> '' removes blanks,
        ' and it also removes NULLs because a comparison with NULL is never true.
        SQL1 = "SELECT DISTINCT 約號甲方 FROM 合約控制表 WHERE (合約停止 = 0 OR 合約停止 IS NULL) AND 約號甲方 <> '' ORDER BY 約號甲方"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_甲2()
        Call ConnOpen()
        ' Parties that have at least one stopped contract. A party can appear in both this list
        ' and SQL_甲1.
        SQL1 = "SELECT DISTINCT 約號甲方 FROM 合約控制表 WHERE 合約停止 = 1 AND 約號甲方 <> '' ORDER BY 約號甲方"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約清單查詢()
        Call ConnOpen()
        ' The headings for three columns come from 表頭 at indexes 134, 152 and 116. SQL2 is
        ' inserted as the expression for the second column. The join condition "1 = 0" never
        ' matches, so every contract row is kept and all eight SOP columns are NULL placeholders
        ' that take the type of 選擇. The party filter here comes from PA, not PA46.
        SQL1 = "SELECT 合約編號 AS [" & 表頭(134) & "], " & SQL2 & " AS [" & 表頭(152) & "], N'' AS [" & 表頭(116) & "], 第一期比例, 第二期比例, 第三期比例,
                       第四期比例, 第五期比例, 預付款, 到貨款, 施工款, 驗收款, 保留款, CASE WHEN 報價完成 = 1 THEN N'V' ELSE N'' END AS 報價, 約號甲方 AS 甲方,
                       約號排序 AS 日期, 約號尾序 AS 序號, 合約編號 AS AB2, 約號甲方 AS B1, 約號排序 AS B2, 約號尾序 AS B3, N'' AS 乙方, 驗收完成日期, 保固期限,
                       圖片.選擇 AS [SOP1/報價], 圖片.選擇 AS [SOP2/立約], 圖片.選擇 AS [SOP3/收訂], 圖片.選擇 AS [SOP4/到料], 圖片.選擇 AS [SOP5/施工],
                       圖片.選擇 AS [SOP6/驗收], 圖片.選擇 AS [SOP7/保固], 圖片.選擇 AS [SOP8/結案]
                FROM 合約控制表 LEFT OUTER JOIN HX空白圖片 AS 圖片 ON 1 = 0
                WHERE (約號甲方 LIKE @甲方) AND (合約停止 = 0 OR 合約停止 IS NULL)"
        SQL參數("@甲方", "%" & PA & "%")
        Call CmdSet_For_DGV()
    End Sub
#End Region

#Region "合約文件簽回存檔 / 合約文件簽核控制表"
    Friend Sub SQL_合約清單_簽回存檔()
        Call ConnOpen()
        ' Same keyword and party filter as the shared clause, but without the period condition. It
        ' shows only released contracts.
        SQL1 = "SELECT 合約編號, 客戶名稱, 工程名稱_中, 工程名稱_英, 報價簽回, 合約簽回, 請款簽回, 執行驗收, 驗收簽回, 開始保固, 保固簽回, 其他文件, 簽回檔圖庫
                FROM 合約控制表 WHERE (合約編號 LIKE @關鍵字 OR 客戶名稱 LIKE @關鍵字 OR 工程名稱_中 LIKE @關鍵字 OR 工程名稱_英 LIKE @關鍵字)
                AND (約號甲方 LIKE @甲方) AND (報價放行 = 1) ORDER BY 合約編號 DESC"
        SQL參數("@關鍵字", "%" & PA & "%")
        SQL參數("@甲方", "%" & PA46 & "%")
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約控制表簽回檔注記()
        Call ConnOpen()
        ' SQL2 names the flag column, placed inside brackets. One call sets that flag and 簽回檔圖庫
        ' together. The contract key comes from PA1 here.
        SQL1 = "UPDATE 合約控制表 SET [" & SQL2 & "] = @注記, 簽回檔圖庫 = @圖庫 WHERE 合約編號 = @合約編號"
        SQL參數("@注記", BL1)
        SQL參數("@圖庫", 圖片庫)
        SQL參數("@合約編號", PA1)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_圖片清單()
        ' All 合約簽回文件 statements open the connection with ConnOpen_工程圖庫SQL instead of ConnOpen.
        Call ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 文件號 AS Item, 圖片 AS IMG FROM 合約簽回文件 WHERE 合約編號 = @合約編號 AND 階段 = @階段 ORDER BY 文件號"
        SQL參數("@合約編號", PA1)
        SQL參數("@階段", PA2)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_圖片讀取()
        Call ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT 圖片 FROM 合約簽回文件 WHERE 合約編號 = @合約編號 AND 階段 = @階段 AND 文件號 = @文件號"
        SQL參數("@合約編號", PA1)
        SQL參數("@階段", PA2)
        SQL參數("@文件號", PA3)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_最後一筆編號查詢()
        Call ConnOpen_工程圖庫SQL()
        ' Sorting by length first makes text numbers order numerically. With "9" and "10", length
        ' 2 wins and "10" is returned, where a plain descending text sort would return "9".
        SQL1 = "SELECT TOP (1) 文件號 FROM 合約簽回文件 WHERE 合約編號 = @合約編號 AND 階段 = @階段 ORDER BY LEN(文件號) DESC, 文件號 DESC"
        SQL參數("@合約編號", PA1)
        SQL參數("@階段", PA2)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_圖片入系統()
        Call ConnOpen_工程圖庫SQL()
        ' The path is placed inside a SQL literal, because OPENROWSET BULK takes its file name as
        ' a literal and not as a parameter. Single quotes are therefore doubled, so O'Neil.pdf
        ' becomes O''Neil.pdf. The database server reads this path, so the file must be reachable
        ' from the server.
        Dim 檔案 As String = (FTP物理位置 & AA(2) & "\" & 合約文件簽回存檔.檔案名稱_tb.Text & 合約文件簽回存檔.副檔名_tb.Text).Replace("'", "''")
        ' SINGLE_BLOB returns one row with a single BULKCOLUMN that holds the whole file's bytes.
        ' Those bytes are stored as 圖片.
        SQL1 = "INSERT INTO 合約簽回文件 (合約編號, 階段, 文件號, 圖片) SELECT @合約編號, @階段, @文件號, BULKCOLUMN FROM OPENROWSET ( BULK '" & 檔案 & "', SINGLE_BLOB) AS 簽回圖檔"
        SQL參數("@合約編號", PA1)
        SQL參數("@階段", PA2)
        SQL參數("@文件號", PA3)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_圖片修改(ByVal 圖片 As Byte())
        Call ConnOpen_工程圖庫SQL()
        SQL1 = "UPDATE 合約簽回文件 SET 圖片 = @圖片 WHERE 合約編號 = @合約編號 AND 階段 = @階段 AND 文件號 = @文件號"
        ' Replaces the stored bytes with the array passed in, for the document keyed by contract,
        ' stage and document number.
        SQL參數("@圖片", 圖片)
        SQL參數("@合約編號", PA1)
        SQL參數("@階段", PA2)
        SQL參數("@文件號", PA3)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約清單_簽回存檔_圖片刪除()
        Call ConnOpen_工程圖庫SQL()
        SQL1 = "DELETE FROM 合約簽回文件 WHERE 合約編號 = @合約編號 AND 階段 = @階段 AND 文件號 = @文件號"
        SQL參數("@合約編號", PA1)
        SQL參數("@階段", PA2)
        SQL參數("@文件號", PA3)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約文件簽核控制表()
        Call ConnOpen()
        SQL1 = "SELECT 合約編號, 客戶名稱, 工程名稱_中, 工程名稱_英, 報價完成, 報價放行, 報價簽回, 合約簽回, 請款簽回, 驗收簽回, 開始保固, 保固簽回, 其他文件,
                       合約停止, 保固期限, 簽回檔圖庫
                FROM 合約控制表 WHERE (合約編號 LIKE @關鍵字 OR 客戶名稱 LIKE @關鍵字 OR 工程名稱_中 LIKE @關鍵字 OR 工程名稱_英 LIKE @關鍵字)
                AND (約號甲方 LIKE @甲方)" & SQL2 & SQL3 & SQL4 & SQL5 & SQL6 & SQL7 & SQL8 & SQL9 & SQL10 & " ORDER BY 合約編號 DESC"
        SQL參數("@關鍵字", "%" & PA & "%")
        SQL參數("@甲方", "%" & PA46 & "%")
        Call CmdSet_For_DGV()
    End Sub
#End Region

End Module
