Partial Module SQL_工程系統管理

    Friend Sub SQL_工程系統改合約號()
        Call ConnOpen_工程SQL()
        ' Both document tables are renamed from PA to PA1 in one batch; rows with other numbers
        ' are left untouched.
        SQL1 = "UPDATE 合約文檔控制表 SET 合約號 = @新 WHERE 合約號 = @舊; UPDATE 合約文檔說明 SET 合約號 = @新 WHERE 合約號 = @舊"
        SQL參數("@新", PA1)
        SQL參數("@舊", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_圖庫系統改合約號()
        Call SQL_連線字串.SQL_連線字串_圖片資料庫()
        Call ConnOpen_工程圖庫SQL()
        SQL1 = "UPDATE 合約文檔 SET 合約號 = @新 WHERE 合約號 = @舊"
        SQL參數("@新", PA1)
        SQL參數("@舊", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

End Module
