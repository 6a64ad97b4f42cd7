Partial Module SQL_倉儲系統管理

    ''' <summary>Group names in the current language (物料群組.群組名稱_中/_英/_印), with their 群組碼.</summary>
    Friend Sub SQL_群組碼_語轉_下拉清單()
        Call ConnOpen()
        SQL1 = "SELECT 群組碼, COALESCE(CASE WHEN @語言 = N'繁體中文' THEN 群組名稱_中 WHEN @語言 = N'English' THEN 群組名稱_英 ELSE 群組名稱_印 END, 群組碼) AS 群組
                FROM 物料群組 ORDER BY 群組碼"
        SQL參數("@語言", 系統語言)
        Call CmdSet_For_dr()
    End Sub

End Module
