Partial Module SQL_業務系統管理
    ''' <summary>
    ''' 工程材料表: contracts by 甲方 (PA46), 工程期 (PA47) and site supervisor (PA45). Column order is
    ''' fixed: Set_合約清單 hides columns 1-28 and 31 and formats 29 (工程總價).
    ''' </summary>
    Friend Sub SQL_合約清單_驗收用()
        Call ConnOpen()
        SQL1 = "SELECT 合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 客戶地址, 負責人A, 負責人B, 工程名稱_英, 工程地點, 工程廠區, 我司地址,
                       第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 逾期_中, 逾期_英, 最高扣罰_中, 最高扣罰_英, 減價, 頁數,
                       合約種類, 報價說明, 簽回, 簽回檔圖庫, 工程主管, 工程總價, 立約日期, 執行驗收,
                       驗收結果, 驗收備註, 工地驗收備註, 驗收完成日期, 保固期限, 工程名稱_中
                FROM   合約控制表
                WHERE  (約號甲方 LIKE @甲方) AND (工程期 LIKE @工程期 OR @工程期 = '%%') AND (工程主管 LIKE @工程主管 OR @工程主管 = '%%')
                ORDER BY 合約編號 DESC"
        SQL參數("@甲方", "%" & PA46 & "%")
        SQL參數("@工程期", "%" & PA47 & "%")
        SQL參數("@工程主管", "%" & PA45 & "%")
        Call CmdSet_For_DGV()
    End Sub
End Module
