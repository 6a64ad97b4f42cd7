Partial Module SQL_請採購系統管理

    Friend Sub SQL_請購單改合約號()
        Call ConnOpen()
        ' Every request row whose 合約號 equals PA moves to contract PA1, and takes 乙方, 甲方, 立約日 and
        ' 序號 from PA2 to PA5.
        SQL1 = "UPDATE 請購單控制表 SET 合約號 = @新, 乙方 = @乙方, 甲方 = @甲方, 立約日 = @立約日, 序號 = @序號 WHERE 合約號 = @舊"
        SQL參數("@新", PA1)
        SQL參數("@乙方", PA2)
        SQL參數("@甲方", PA3)
        SQL參數("@立約日", PA4)
        SQL參數("@序號", PA5)
        SQL參數("@舊", PA)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

End Module
