Partial Module SQL_業務系統管理

    ''' <summary>Numeric text as the grids and boxes show it ("1,234.5") to a number; empty text is 0.</summary>
    Private Function 數值(ByVal 文字 As String) As Double
        ' Commas are stripped before Val, so "1,234.5" becomes 1234.5. Nothing and "" both become
        ' 0. Val stops at the first character that is not part of a number, so "12abc" gives 12.
        Return Val(If(文字, "").Replace(",", ""))
    End Function

    ''' <summary>
    ''' The query text is shared by 合約清單_報價用 and 合約清單_範本 so both grids get the same columns. The
    ''' three flags are renamed 簽回, 審核通過 and 停止.
    ''' </summary>
    Private Const 合約清單欄位 As String = "合約編號, 約號甲方, 約號排序, 約號尾序, 報價說明, 客戶名稱, 負責人A, 工程地點, 客戶地址, 工程名稱_中, 工程名稱_英, 負責人B, 我司地址, 工程總價,
                    第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 逾期_中, 最高扣罰_中, 逾期_英, 最高扣罰_英, 減價, 工程廠區, 頁數, 立約日期, 合約種類,
                    幣別, 折讓比例, 歸零位數, 稅前歸零, 稅後歸零, 簽回檔圖庫, 我司名稱, 工程主管, 工程期, 總報價, 報價簽回 AS 簽回, 報價放行 AS 審核通過, 合約停止 AS 停止"

    Friend Sub SQL_合約清單_報價用()
        Call ConnOpen()
        ' The keyword in PA is a contains-match against the number, the customer and both project
        ' names. PA46 filters 約號甲方 the same way. An empty PA46 gives "%%", which still excludes
        ' rows whose 約號甲方 is NULL. The newest numbers come first.
        SQL1 = "SELECT " & 合約清單欄位 & " FROM 合約控制表
                WHERE (合約編號 LIKE @關鍵字 OR 客戶名稱 LIKE @關鍵字 OR 工程名稱_中 LIKE @關鍵字 OR 工程名稱_英 LIKE @關鍵字) AND (約號甲方 LIKE @甲方)
                ORDER BY 合約編號 DESC"
        SQL參數("@關鍵字", "%" & PA & "%")
        SQL參數("@甲方", "%" & PA46 & "%")
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約清單_範本()
        Call ConnOpen()
        SQL1 = "SELECT " & 合約清單欄位 & " FROM 合約控制表 WHERE 合約編號 = @合約編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約查詢()
        Call ConnOpen()
        ' Used as an existence test: a returned row means the number PA is already taken.
        SQL1 = "SELECT 合約編號 FROM 合約控制表 WHERE 合約編號 = @合約編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約控制表讀取()
        Call ConnOpen()
        SQL1 = "SELECT 報價說明, 驗收開始日期, 驗收完成日期, 驗收備註, 保固地址, 結案備註, 工程主管, 工地驗收備註, 簽回檔圖庫, 追加減, 結算金額, 已請款, 剩餘款,
                       預付款, 到貨款, 施工款, 驗收款, 保留款, 保固期限, 預估工資成本, 預估工資報價, 工資利潤比, 預估材料成本, 預估材料報價, 材料利潤比, 總成本, 總報價,
                       利潤比1, 利潤比2, 預估利潤, 驗收結果, 合約停止, 報價簽回, 合約簽回, 請款簽回, 驗收簽回, 保固簽回, 報價放行, 其他文件
                FROM 合約控制表 WHERE 合約編號 = @合約編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約新增()
        Call ConnOpen()
        ' A new contract starts not stopped, not signed back and not released. The remaining
        ' columns are left to the table's defaults until 合約修改1 fills them.
        SQL1 = "INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 合約停止, 報價簽回, 報價放行) VALUES (@合約編號, @甲方, @排序, @尾序, 0, 0, 0)"
        SQL參數("@合約編號", PA)
        SQL參數("@甲方", PA46)
        SQL參數("@排序", PA44)
        SQL參數("@尾序", PA45)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約修改1()
        Call ConnOpen()
        SQL1 = "UPDATE 合約控制表 SET 合約種類 = @合約種類, 客戶名稱 = @客戶名稱, 負責人A = @負責人A, 工程地點 = @工程地點, 客戶地址 = @客戶地址,
                       工程名稱_中 = @工程名稱_中, 工程名稱_英 = @工程名稱_英, 我司名稱 = @我司名稱, 負責人B = @負責人B, 我司地址 = @我司地址, 工程總價 = @工程總價,
                       第一期比例 = @比例1, 第二期比例 = @比例2, 第三期比例 = @比例3, 第四期比例 = @比例4, 第五期比例 = @比例5, 工期 = @工期, 逾期_中 = @逾期_中,
                       最高扣罰_中 = @最高扣罰_中, 逾期_英 = @逾期_英, 最高扣罰_英 = @最高扣罰_英, 減價 = @減價, 工程廠區 = @工程廠區, 頁數 = @頁數, 立約日期 = @立約日期,
                       約號甲方 = @甲方, 約號排序 = @排序, 約號尾序 = @尾序, 工程期 = @工程期, 合約停止 = @合約停止, 折讓比例 = @折讓比例, 歸零位數 = @歸零位數,
                       稅前歸零 = @稅前歸零, 稅後歸零 = @稅後歸零, 幣別 = @幣別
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
        ' Amounts, ratios and the term go through 數值, so "1,000" is stored as 1000. The other
        ' fields are passed through as text.
        SQL參數("@工程總價", 數值(PA27))
        SQL參數("@比例1", 數值(PA26))
        SQL參數("@比例2", 數值(PA25))
        SQL參數("@比例3", 數值(PA24))
        SQL參數("@比例4", 數值(PA23))
        SQL參數("@比例5", 數值(PA22))
        SQL參數("@工期", 數值(PA21))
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
        ' BL1 is bound as the stop flag, and BL2 and BL3 below become the 稅前歸零 and 稅後歸零 flags.
        SQL參數("@合約停止", BL1)
        SQL參數("@折讓比例", 數值(PA10))
        SQL參數("@歸零位數", 數值(PA9))
        SQL參數("@稅前歸零", BL2)
        SQL參數("@稅後歸零", BL3)
        SQL參數("@幣別", PA11)
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約停用()
        Call ConnOpen()
        SQL1 = "UPDATE 合約控制表 SET 合約停止 = @合約停止 WHERE 合約編號 = @合約編號"
        SQL參數("@合約停止", BL1)
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價送審()
        Call ConnOpen()
        ' Clearing 報價放行 makes a resubmitted quote appear as not released (審核通過) until it is
        ' released again.
        SQL1 = "UPDATE 合約控制表 SET 報價放行 = 0 WHERE 合約編號 = @合約編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約刪除()
        Call ConnOpen()
        ' All child tables are cleared before 合約控制表 itself, in one batch. 合約報價係數 is matched on
        ' 合約號碼, not on 合約編號.
        SQL1 = "DELETE FROM 合約報價總表 WHERE 合約編號 = @合約編號; DELETE FROM 合約報價明細表 WHERE 合約編號 = @合約編號;
                DELETE FROM 合約報價係數 WHERE 合約號碼 = @合約編號; DELETE FROM 合約明細表 WHERE 合約編號 = @合約編號;
                DELETE FROM 合約試算分表 WHERE 合約編號 = @合約編號; DELETE FROM 合約試算控制表 WHERE 合約編號 = @合約編號;
                DELETE FROM 合約試算明細表 WHERE 合約編號 = @合約編號;
                DELETE FROM 合約控制表 WHERE 合約編號 = @合約編號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約編號修改()
        Call ConnOpen()
        ' The header row also takes its new 甲方, 排序 and 尾序 parts from PA19 to PA21. Every other
        ' listed table only swaps @舊 (PA17) for @新 (PA18); 合約報價係數 again uses 合約號碼.
        SQL1 = "UPDATE 合約控制表 SET 合約編號 = @新, 約號甲方 = @甲方, 約號排序 = @排序, 約號尾序 = @尾序 WHERE 合約編號 = @舊;
                UPDATE 合約報價總表 SET 合約編號 = @新 WHERE 合約編號 = @舊; UPDATE 合約報價明細表 SET 合約編號 = @新 WHERE 合約編號 = @舊;
                UPDATE 合約報價係數 SET 合約號碼 = @新 WHERE 合約號碼 = @舊; UPDATE 合約明細表 SET 合約編號 = @新 WHERE 合約編號 = @舊;
                UPDATE 合約試算分表 SET 合約編號 = @新 WHERE 合約編號 = @舊; UPDATE 合約試算控制表 SET 合約編號 = @新 WHERE 合約編號 = @舊;
                UPDATE 合約試算明細表 SET 合約編號 = @新 WHERE 合約編號 = @舊; UPDATE 請款單 SET 合約編號 = @新 WHERE 合約編號 = @舊;
                UPDATE 附錄合約 SET 合約編號 = @新 WHERE 合約編號 = @舊"
        SQL參數("@新", PA18)
        SQL參數("@甲方", PA19)
        SQL參數("@排序", PA20)
        SQL參數("@尾序", PA21)
        SQL參數("@舊", PA17)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約控制表_改版修正()
        Call ConnOpen()
        SQL1 = "UPDATE 合約控制表 SET 報價說明 = @PA1, 追加減 = @PA2, 結算金額 = @PA3, 已請款 = @PA4, 剩餘款 = @PA5, 預付款 = @PA6, 到貨款 = @PA7, 施工款 = @PA8,
                       驗收款 = @PA9, 保留款 = @PA10, 驗收開始日期 = @PA11, 驗收完成日期 = @PA12, 驗收結果 = @PA13, 驗收備註 = @PA14, 保固期限 = @PA15, 保固地址 = @PA16,
                       結案備註 = @PA18, 工程主管 = @PA19, 工地驗收備註 = @PA20, 預估工資成本 = @PA21, 預估工資報價 = @PA22, 工資利潤比 = @PA23, 預估材料成本 = @PA24,
                       預估材料報價 = @PA25, 材料利潤比 = @PA26, 總成本 = @PA27, 總報價 = @PA28, 利潤比1 = @PA29, 利潤比2 = @PA30, 預估利潤 = @PA31, 簽回檔圖庫 = @PA32,
                       報價簽回 = @PA33, 合約簽回 = @PA34, 請款簽回 = @PA35, 驗收簽回 = @PA36, 保固簽回 = @PA37, 報價放行 = @PA38, 其他文件 = @PA39
                WHERE 合約編號 = @合約編號"
        SQL參數("@PA1", PA1)
        ' The money and ratio group is converted with 數值, so "12,000" is stored as 12000; 保固期限
        ' (PA15) is bound as a number in this group too. Each name at index i is paired with the
        ' value at the same index, so the two arrays must stay in step.
        Dim 金額名() As String = {"PA2", "PA3", "PA4", "PA5", "PA6", "PA7", "PA8", "PA9", "PA10", "PA15", "PA21", "PA22", "PA23", "PA24", "PA25", "PA26", "PA27", "PA28", "PA29", "PA30", "PA31"}
        Dim 金額值() As String = {PA2, PA3, PA4, PA5, PA6, PA7, PA8, PA9, PA10, PA15, PA21, PA22, PA23, PA24, PA25, PA26, PA27, PA28, PA29, PA30, PA31}
        For i As Integer = 0 To 金額名.Length - 1
            SQL參數("@" & 金額名(i), 數值(金額值(i)))
        Next
        ' Dates, notes and the picture library key are bound as raw text.
        Dim 文字名() As String = {"PA11", "PA12", "PA14", "PA16", "PA18", "PA19", "PA20", "PA32"}
        Dim 文字值() As String = {PA11, PA12, PA14, PA16, PA18, PA19, PA20, PA32}
        For i As Integer = 0 To 文字名.Length - 1
            SQL參數("@" & 文字名(i), 文字值(i))
        Next
        Dim 旗標名() As String = {"PA13", "PA17", "PA33", "PA34", "PA35", "PA36", "PA37", "PA38", "PA39"}
        ' PA38 and PA39 are taken explicitly from 全域變數.
        Dim 旗標值() As String = {PA13, PA17, PA33, PA34, PA35, PA36, PA37, 全域變數.PA38, 全域變數.PA39}
        For i As Integer = 0 To 旗標名.Length - 1
            ' CBool accepts "True", "False" or numeric text, where "0" is False and any other
            ' number is True; any other text throws.
            SQL參數("@" & 旗標名(i), CBool(旗標值(i)))
        Next
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約預估利潤存檔(ByVal 合約編號 As String, ByVal 值 As Double())
        Call ConnOpen()
        SQL1 = "UPDATE 合約控制表 SET 預估工資成本 = @V0, 預估工資報價 = @V1, 工資利潤比 = @V2, 預估材料成本 = @V3, 預估材料報價 = @V4, 材料利潤比 = @V5,
                       總成本 = @V6, 總報價 = @V7, 利潤比1 = @V8, 利潤比2 = @V9, 預估利潤 = @V10 WHERE 合約編號 = @合約編號"
        ' 值 must hold at least 11 numbers, in the column order of the SQL: 值(0) is 預估工資成本 and
        ' 值(10) is 預估利潤. A shorter array throws on the index.
        For i As Integer = 0 To 10
            SQL參數("@V" & i, 值(i))
        Next
        SQL參數("@合約編號", 合約編號)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約種類讀取()
        Call ConnOpen()
        SQL1 = "SELECT 中, 英 FROM 合約種類表 ORDER BY 中"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約種類英文讀取()
        Call ConnOpen()
        ' Returns the English name of the contract kind whose Chinese name is in PA10; an unknown
        ' name returns no row.
        SQL1 = "SELECT 英 FROM 合約種類表 WHERE 中 = @中"
        SQL參數("@中", PA10)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_客戶名稱讀取()
        Call ConnOpen()
        ' Gives the distinct customers for a pick list; NULL and empty names are excluded, as in
        ' the two lists below.
        SQL1 = "SELECT DISTINCT 客戶名稱 FROM 合約控制表 WHERE 客戶名稱 IS NOT NULL AND 客戶名稱 <> '' ORDER BY 客戶名稱"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL負責人B讀取()
        Call ConnOpen()
        SQL1 = "SELECT DISTINCT 負責人B FROM 合約控制表 WHERE 負責人B IS NOT NULL AND 負責人B <> '' ORDER BY 負責人B"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL合約條件讀取()
        Call ConnOpen()
        SQL1 = "SELECT DISTINCT 約號甲方 FROM 合約控制表 WHERE 約號甲方 IS NOT NULL AND 約號甲方 <> '' ORDER BY 約號甲方"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約約號尾序讀取()
        Call ConnOpen()
        ' Returns every 尾序 already used for the 甲方 and 排序 pair; no rows means none has been used
        ' yet.
        SQL1 = "SELECT 約號尾序 FROM 合約控制表 WHERE 約號甲方 = @甲方 AND 約號排序 = @排序"
        SQL參數("@甲方", PA46)
        SQL參數("@排序", PA44)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約明細讀取()
        Call ConnOpen()
        ' PA1 selects the payment period, and the rows are ordered by 細項 within it.
        SQL1 = "SELECT 合約編號, 期數, 細項, 內容, 比例, 金額 FROM 合約明細表 WHERE 合約編號 = @合約編號 AND 期數 = @期數 ORDER BY 細項"
        SQL參數("@合約編號", PA)
        SQL參數("@期數", PA1)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約係數表下拉1()
        Call ConnOpen()
        SQL1 = "SELECT DISTINCT 項目 FROM 合約報價係數 ORDER BY 項目"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約係數表下拉2()
        Call ConnOpen()
        SQL1 = "SELECT DISTINCT 單位 FROM 合約報價係數 ORDER BY 單位"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約報價係數()
        Call ConnOpen()
        SQL1 = "SELECT 流水號, 合約號碼, 項目, 係數, 單位 FROM 合約報價係數 WHERE 合約號碼 = @合約號碼 ORDER BY 流水號"
        SQL參數("@合約號碼", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約報價係數資料不重複()
        Call ConnOpen()
        ' A returned row means item PA2 already has a coefficient in contract PA.
        SQL1 = "SELECT 流水號 FROM 合約報價係數 WHERE 合約號碼 = @合約號碼 AND 項目 = @項目"
        SQL參數("@合約號碼", PA)
        SQL參數("@項目", PA2)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約報價係數_最後一筆資料()
        Call ConnOpen()
        ' Returns the highest 流水號 over every contract, not only contract PA.
        SQL1 = "SELECT TOP (1) 流水號 FROM 合約報價係數 ORDER BY 流水號 DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約報價係數_新增()
        Call ConnOpen()
        ' The caller supplies 流水號 in PA9. 係數 is converted with 數值; 單位 and 項目 are stored as given.
        SQL1 = "INSERT INTO 合約報價係數 (流水號, 合約號碼, 項目, 係數, 單位) VALUES (@流水號, @合約號碼, @項目, @係數, @單位)"
        SQL參數("@流水號", PA9)
        SQL參數("@合約號碼", PA)
        SQL參數("@項目", PA2)
        SQL參數("@係數", 數值(PA3))
        SQL參數("@單位", PA4)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價係數_修改()
        Call ConnOpen()
        SQL1 = "UPDATE 合約報價係數 SET 項目 = @項目, 係數 = @係數, 單位 = @單位 WHERE 流水號 = @流水號"
        SQL參數("@項目", PA2)
        SQL參數("@係數", 數值(PA3))
        SQL參數("@單位", PA4)
        SQL參數("@流水號", PA9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價係數_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 合約報價係數 WHERE 流水號 = @流水號"
        SQL參數("@流水號", PA9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價總表()
        Call ConnOpen()
        ' The headers carry the 幣別 text appended after UNIT PRICE and AMOUNT. The stored columns
        ' keep their plain names, which the insert and save statements use.
        SQL1 = "SELECT 排序, ITEM, DESCRIPTION, UNIT, QTY, [UNIT PRICE] AS [UNIT PRICE" & 幣別 & "], AMOUNT AS [AMOUNT" & 幣別 & "], REMARKS, 流水號, 明細連動
                FROM 合約報價總表 WHERE 合約編號 = @合約編號 ORDER BY 排序"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約報價總表_最後一筆資料()
        Call ConnOpen()
        SQL1 = "SELECT TOP (1) 流水號 FROM 合約報價總表 ORDER BY 流水號 DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約報價總表_最後一筆排序()
        Call ConnOpen()
        ' Returns the largest 排序 within contract PA only; a contract with no rows returns nothing.
        SQL1 = "SELECT TOP (1) 排序 FROM 合約報價總表 WHERE 合約編號 = @合約編號 ORDER BY 排序 DESC"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約報價總表_新增資料()
        Call ConnOpen()
        ' AMOUNT is stored as passed in PA7; it is not computed from QTY and the price here.
        SQL1 = "INSERT INTO 合約報價總表 (流水號, 合約編號, 排序, ITEM, DESCRIPTION, UNIT, QTY, [UNIT PRICE], AMOUNT, REMARKS, 明細連動)
                VALUES (@流水號, @合約編號, @排序, @ITEM, @DESCRIPTION, @UNIT, @QTY, @單價, @金額, @REMARKS, @明細連動)"
        SQL參數("@流水號", PA9)
        SQL參數("@合約編號", PA)
        SQL參數("@排序", PA1)
        SQL參數("@ITEM", PA2)
        SQL參數("@DESCRIPTION", PA3)
        SQL參數("@UNIT", PA4)
        SQL參數("@QTY", 數值(PA5))
        SQL參數("@單價", 數值(PA6))
        SQL參數("@金額", 數值(PA7))
        SQL參數("@REMARKS", PA8)
        SQL參數("@明細連動", PA10)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價總表_存檔()
        Call ConnOpen()
        SQL1 = "UPDATE 合約報價總表 SET 排序 = @排序, ITEM = @ITEM, DESCRIPTION = @DESCRIPTION, UNIT = @UNIT, QTY = @QTY, [UNIT PRICE] = @單價, AMOUNT = @金額,
                       REMARKS = @REMARKS, 明細連動 = @明細連動 WHERE 流水號 = @流水號"
        SQL參數("@排序", PA1)
        SQL參數("@ITEM", PA2)
        SQL參數("@DESCRIPTION", PA3)
        SQL參數("@UNIT", PA4)
        SQL參數("@QTY", 數值(PA5))
        SQL參數("@單價", 數值(PA6))
        SQL參數("@金額", 數值(PA7))
        SQL參數("@REMARKS", PA8)
        SQL參數("@明細連動", PA10)
        SQL參數("@流水號", PA9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價總表_刪除資料()
        Call ConnOpen()
        SQL1 = "DELETE FROM 合約報價總表 WHERE 流水號 = @流水號"
        SQL參數("@流水號", PA9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Private Function 合約報價明細欄位() As String
        Dim 欄 As String = "合約報價明細表.排序, 合約報價明細表.ITEM, 合約報價明細表.DESCRIPTION, 合約報價明細表.UNIT, 合約報價明細表.QTY,
                合約報價明細表.[UNIT PRICE] AS [UNIT PRICE" & 幣別 & "], 合約報價明細表.AMOUNT AS [AMOUNT" & 幣別 & "], 合約報價明細表.REMARKS, 合約報價明細表.實際數量,
                合約報價明細表.工資成本單價, 0.0 AS 工資成本後價, 合約報價明細表.工資報價單價, 0.0 AS 工資報價後價, 合約報價明細表.材料成本單價, 0.0 AS 材料成本後價,
                合約報價明細表.材料報價單價, 0.0 AS 材料報價後價, 0.0 AS 利潤, 合約報價明細表.流水號, 合約報價明細表.合約編號, 合約報價明細表.料號, 物料規格表.料號原則,
                物料編碼庫.原則說明 AS 品名"
        For i As Integer = 1 To 8
            欄 &= ", 物料規格表.A" & i
        Next
        欄 &= ", 合約報價明細表.材料係數, 合約報價明細表.預設, 合約報價明細表.不計"
        For i As Integer = 1 To 8
            欄 &= ", 規格庫抬頭.A" & i & " AS AA" & i
        Next
        欄 &= ", CAST(0 AS bit) AS S"
        For i As Integer = 1 To 8
            欄 &= ", 合約報價明細表.D" & i
        Next
        For i As Integer = 1 To 8
            欄 &= ", CAST(CASE WHEN 物料規格表.A" & i & " IS NULL OR 物料規格表.A" & i & " = '' THEN 0 ELSE 1 END AS bit) AS S" & i
        Next
        Return 欄 & " FROM 合約報價明細表 LEFT OUTER JOIN 物料規格表 ON 合約報價明細表.料號 = 物料規格表.料號
                LEFT OUTER JOIN 物料編碼庫 ON 物料規格表.群組碼 = 物料編碼庫.群組碼 AND 物料規格表.料號原則 = 物料編碼庫.料號原則
                LEFT OUTER JOIN 物料資訊控制表 ON 物料規格表.群組碼 = 物料資訊控制表.群組碼 AND 物料規格表.料號原則 = 物料資訊控制表.料號原則
                LEFT OUTER JOIN 規格庫抬頭 ON 物料資訊控制表.規格庫抬頭指定 = 規格庫抬頭.規格庫抬頭指定 AND 規格庫抬頭.語言 = @語言 "
    End Function

    Friend Sub SQL_合約報價明細表()
        Call ConnOpen()
        SQL1 = "SELECT " & 合約報價明細欄位() & " WHERE 合約報價明細表.合約編號 = @合約編號 ORDER BY 合約報價明細表.排序"
        SQL參數("@語言", 系統語言)
        SQL參數("@合約編號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約報價明細表1()
        Call ConnOpen()
        SQL1 = "SELECT " & 合約報價明細欄位() & " WHERE 合約報價明細表.合約編號 = @合約編號 ORDER BY 合約報價明細表.排序"
        SQL參數("@語言", 系統語言)
        SQL參數("@合約編號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約報價明細表_最後一筆資料()
        Call ConnOpen()
        SQL1 = "SELECT TOP (1) 流水號 FROM 合約報價明細表 ORDER BY 流水號 DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約報價明細表_最後一筆排序()
        Call ConnOpen()
        SQL1 = "SELECT TOP (1) 排序 FROM 合約報價明細表 WHERE 合約編號 = @合約編號 ORDER BY 排序 DESC"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Private Sub 合約報價明細參數()
        SQL參數("@排序", PA1)
        SQL參數("@ITEM", PA2)
        SQL參數("@DESCRIPTION", PA3)
        SQL參數("@UNIT", PA4)
        SQL參數("@QTY", 數值(PA5))
        SQL參數("@單價", 數值(PA6))
        SQL參數("@金額", 數值(PA7))
        SQL參數("@REMARKS", PA8)
        SQL參數("@流水號", PA9)
        SQL參數("@實際數量", 數值(PA10))
        SQL參數("@工資成本單價", 數值(PA11))
        SQL參數("@工資報價單價", 數值(PA12))
        SQL參數("@材料成本單價", 數值(PA13))
        SQL參數("@材料報價單價", 數值(PA14))
        SQL參數("@料號", PA15)
        SQL參數("@材料係數", PA16)
        SQL參數("@不計", BL)
        SQL參數("@D1", BL1)
        SQL參數("@D2", BL2)
        SQL參數("@D3", BL3)
        SQL參數("@D4", BL4)
        SQL參數("@D5", BL5)
        SQL參數("@D6", BL6)
        SQL參數("@D7", BL7)
        SQL參數("@D8", BL8)
    End Sub

    Friend Sub SQL_合約報價明細表_新增資料()
        Call ConnOpen()
        SQL1 = "INSERT INTO 合約報價明細表 (流水號, 合約編號, 排序, ITEM, DESCRIPTION, UNIT, QTY, [UNIT PRICE], AMOUNT, REMARKS, 實際數量, 工資成本單價, 工資報價單價,
                       材料成本單價, 材料報價單價, 料號, 材料係數, 不計, D1, D2, D3, D4, D5, D6, D7, D8, 預設)
                VALUES (@流水號, @合約編號, @排序, @ITEM, @DESCRIPTION, @UNIT, @QTY, @單價, @金額, @REMARKS, @實際數量, @工資成本單價, @工資報價單價,
                       @材料成本單價, @材料報價單價, @料號, @材料係數, @不計, @D1, @D2, @D3, @D4, @D5, @D6, @D7, @D8, @預設)"
        合約報價明細參數()
        SQL參數("@合約編號", PA)
        ' On insert 預設 comes from BL9. A later 存檔 sets it to 0, and 存檔_料號 sets it to 1.
        SQL參數("@預設", BL9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價明細表_存檔()
        Call ConnOpen()
        SQL1 = "UPDATE 合約報價明細表 SET 排序 = @排序, ITEM = @ITEM, DESCRIPTION = @DESCRIPTION, UNIT = @UNIT, QTY = @QTY, [UNIT PRICE] = @單價, AMOUNT = @金額,
                       REMARKS = @REMARKS, 實際數量 = @實際數量, 工資成本單價 = @工資成本單價, 工資報價單價 = @工資報價單價, 材料成本單價 = @材料成本單價,
                       材料報價單價 = @材料報價單價, 料號 = @料號, 材料係數 = @材料係數, 不計 = @不計, D1 = @D1, D2 = @D2, D3 = @D3, D4 = @D4, D5 = @D5, D6 = @D6,
                       D7 = @D7, D8 = @D8, 預設 = 0
                WHERE 流水號 = @流水號"
        合約報價明細參數()
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價明細表_存檔_料號()
        Call ConnOpen()
        ' SQL2 is pasted between "預設 = 1" and WHERE, so it must be empty or begin with a comma and
        ' further assignments. 實際數量 is reset to the same value as QTY.
        SQL1 = "UPDATE 合約報價明細表 SET 料號 = @料號, ITEM = @ITEM, QTY = @QTY, 實際數量 = @QTY, UNIT = @UNIT, 預設 = 1 " & SQL2 & " WHERE 流水號 = @流水號"
        SQL參數("@料號", PA15)
        SQL參數("@ITEM", PA2)
        SQL參數("@QTY", 數值(PA5))
        SQL參數("@UNIT", PA4)
        SQL參數("@流水號", PA9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約報價明細表_刪除資料()
        Call ConnOpen()
        SQL1 = "DELETE FROM 合約報價明細表 WHERE 流水號 = @流水號"
        SQL參數("@流水號", PA9)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算分表查詢()
        Call ConnOpen()
        SQL1 = "SELECT 試算表, 表號, 係數 FROM 合約試算分表 WHERE 合約編號 = @合約編號 ORDER BY 表號"
        SQL參數("@合約編號", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算分表_新增()
        Call ConnOpen()
        ' A new trial sheet starts with 係數 0.
        SQL1 = "INSERT INTO 合約試算分表 (合約編號, 試算表, 表號, 係數) VALUES (@合約編號, @試算表, @表號, 0)"
        SQL參數("@合約編號", PA)
        SQL參數("@試算表", PA1)
        SQL參數("@表號", PA2)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_合約試算控制表查詢()
        Call ConnOpen()
        SQL1 = "SELECT 表頭, [樓層/迴路] FROM 合約試算控制表 WHERE 合約編號 = @合約編號 AND 表號 = @表號 ORDER BY 表頭"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_合約試算控制表_查詢()
        Call ConnOpen()
        ' Same query as 合約試算控制表查詢, but filled into a grid instead of read row by row.
        SQL1 = "SELECT 表頭, [樓層/迴路] FROM 合約試算控制表 WHERE 合約編號 = @合約編號 AND 表號 = @表號 ORDER BY 表頭"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_合約試算明細表_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 合約試算明細表 WHERE 合約編號 = @合約編號 AND 表號 = @表號 AND 流水號 = @流水號"
        SQL參數("@合約編號", PA)
        SQL參數("@表號", PA2)
        ' 流水號 goes through 數值, so "12" is bound as the number 12. All three keys must match for a
        ' row to be removed.
        SQL參數("@流水號", 數值(PA43))
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_BOM表控制查詢()
        Call ConnOpen()
        SQL1 = "SELECT 流水號, 項目 FROM BOM表控制 ORDER BY 流水號"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_BOM表明細查詢()
        Call ConnOpen()
        ' Returns the same lines as SQL_工程項目BOM表_明細查詢, but without the 流水號 column, with the
        ' project number taken from PA.
        SQL1 = "SELECT BOM表明細.項次, BOM表明細.項目, BOM表明細.單位, BOM表明細.數量, BOM表明細.料號, 物料規格表.料號原則
                FROM BOM表明細 LEFT OUTER JOIN 物料規格表 ON BOM表明細.料號 = 物料規格表.料號
                WHERE BOM表明細.控制流水號 = @流水號 ORDER BY BOM表明細.項次"
        SQL參數("@流水號", PA)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_群組碼_語轉_選擇()
        Call ConnOpen()
        ' PA may be the code itself or the group name in any of the three languages; the matching
        ' code is returned, once for each matching row.
        SQL1 = "SELECT 群組碼 FROM 物料群組 WHERE 群組碼 = @群組 OR 群組名稱_中 = @群組 OR 群組名稱_英 = @群組 OR 群組名稱_印 = @群組"
        SQL參數("@群組", PA)
        Call CmdSet_For_dr()
    End Sub

End Module
