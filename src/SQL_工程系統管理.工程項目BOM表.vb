Partial Module SQL_工程系統管理
#Region "工程材料表"
    ''' <summary>
    ''' The material lines (lines with a part number) of one contract's quotation.
    ''' </summary>
    Friend Sub SQL_工程材料表_材料明細(ByVal 合約編號 As String)
        Call ConnOpen()
        ' Both NULL and empty 料號 fail the <> N'' test, so only material lines are listed. 流水號 is
        ' returned so that 實際數量修改 can address a row.
        SQL1 = "SELECT 排序, ITEM, DESCRIPTION, UNIT, QTY, 實際數量, 料號, REMARKS, 流水號
                FROM   合約報價明細表
                WHERE  (合約編號 = @合約編號) AND (料號 <> N'')
                ORDER BY 排序"
        SQL參數("@合約編號", 合約編號)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_工程材料表_實際數量修改(ByVal 流水號 As String, ByVal 數量 As Double)
        Call ConnOpen()
        ' Only 實際數量 changes; the quoted QTY of the line is left as it was.
        SQL1 = "UPDATE 合約報價明細表 SET 實際數量 = @數量 WHERE 流水號 = @流水號"
        SQL參數("@數量", 數量)
        SQL參數("@流水號", 流水號)
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "工程項目BOM表"
    ''' <summary>
    ''' The lines of one BOM project (BOM表明細.控制流水號 = BOM表控制.流水號), with each part's rule for its picture.
    ''' </summary>
    Friend Sub SQL_工程項目BOM表_明細查詢(ByVal 控制流水號 As String)
        Call ConnOpen()
        ' The LEFT join keeps lines whose 料號 is empty or unknown, with 料號原則 as NULL.
        SQL1 = "SELECT BOM表明細.流水號, BOM表明細.項次, BOM表明細.項目, BOM表明細.單位, BOM表明細.數量, BOM表明細.料號, 物料規格表.料號原則
                FROM BOM表明細 LEFT OUTER JOIN 物料規格表 ON BOM表明細.料號 = 物料規格表.料號
                WHERE BOM表明細.控制流水號 = @控制流水號 ORDER BY BOM表明細.項次"
        SQL參數("@控制流水號", 控制流水號)
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_工程項目BOM表_控制新增(ByVal 項目 As String)
        Call ConnOpen()
        ' The next number is computed in the same statement. For existing 1, 2 and 10 it gives 11,
        ' because CAST makes the MAX numeric rather than text (as text, '9' > '10'). An empty
        ' table gives ISNULL(NULL, 0) + 1 = 1.
        SQL1 = "INSERT INTO BOM表控制 (流水號, 項目) SELECT ISNULL(MAX(CAST(流水號 AS int)), 0) + 1, @項目 FROM BOM表控制"
        SQL參數("@項目", 項目)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程項目BOM表_控制最後一筆()
        Call ConnOpen()
        ' Call this right after 控制新增 to read the number just made; the CAST makes '10' sort above
        ' '9'.
        SQL1 = "SELECT TOP (1) 流水號 FROM BOM表控制 ORDER BY CAST(流水號 AS int) DESC"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程項目BOM表_控制修改(ByVal 流水號 As String, ByVal 項目 As String)
        Call ConnOpen()
        SQL1 = "UPDATE BOM表控制 SET 項目 = @項目 WHERE 流水號 = @流水號"
        SQL參數("@項目", 項目)
        SQL參數("@流水號", 流水號)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Deletes a BOM project with its lines.
    ''' </summary>
    Friend Sub SQL_工程項目BOM表_控制刪除(ByVal 流水號 As String)
        Call ConnOpen()
        ' The lines go first, so none are left pointing at a header that no longer exists.
        SQL1 = "DELETE FROM BOM表明細 WHERE 控制流水號 = @流水號"
        SQL參數("@流水號", 流水號)
        Call CmdSet_For_dr()
        conn.Close()
        Call ConnOpen()
        SQL1 = "DELETE FROM BOM表控制 WHERE 流水號 = @流水號"
        SQL參數("@流水號", 流水號)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程項目BOM表_明細新增(ByVal 控制流水號 As String, ByVal 項次 As Integer, ByVal 項目 As String, ByVal 單位 As String, ByVal 數量 As Double, ByVal 料號 As String)
        Call ConnOpen()
        ' 流水號 is MAX + 1 over the whole BOM表明細 table, not per project. The order within a project
        ' comes from 項次.
        SQL1 = "INSERT INTO BOM表明細 (流水號, 控制流水號, 項次, 項目, 單位, 數量, 料號)
                SELECT ISNULL(MAX(CAST(流水號 AS int)), 0) + 1, @控制流水號, @項次, @項目, @單位, @數量, @料號 FROM BOM表明細"
        SQL參數("@控制流水號", 控制流水號)
        SQL參數("@項次", 項次)
        SQL參數("@項目", 項目)
        SQL參數("@單位", 單位)
        SQL參數("@數量", 數量)
        SQL參數("@料號", 料號)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程項目BOM表_明細修改(ByVal 流水號 As String, ByVal 項次 As Integer, ByVal 項目 As String, ByVal 單位 As String, ByVal 數量 As Double, ByVal 料號 As String)
        Call ConnOpen()
        ' 控制流水號 is not in the SET list, so an edited line stays in its project.
        SQL1 = "UPDATE BOM表明細 SET 項次 = @項次, 項目 = @項目, 單位 = @單位, 數量 = @數量, 料號 = @料號 WHERE 流水號 = @流水號"
        SQL參數("@項次", 項次)
        SQL參數("@項目", 項目)
        SQL參數("@單位", 單位)
        SQL參數("@數量", 數量)
        SQL參數("@料號", 料號)
        SQL參數("@流水號", 流水號)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工程項目BOM表_明細刪除(ByVal 流水號 As String)
        Call ConnOpen()
        SQL1 = "DELETE FROM BOM表明細 WHERE 流水號 = @流水號"
        SQL參數("@流水號", 流水號)
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "工程日報表"
    ''' <summary>
    ''' The code of a weather name in the current language (工程日報控制表 keeps the code).
    ''' </summary>
    Friend Sub SQL_天氣控制_編碼讀取(ByVal 天氣 As String)
        ' This query runs on the connection opened by ConnOpen_工程SQL instead of ConnOpen. A name
        ' that has no row in the current 系統語言 returns no code.
        Call ConnOpen_工程SQL()
        SQL1 = "SELECT 編碼 FROM 工程進度_天氣 WHERE 天氣 = @天氣 AND 語言 = @語言"
        SQL參數("@天氣", 天氣)
        SQL參數("@語言", 系統語言)
        Call CmdSet_For_dr()
    End Sub
#End Region
End Module
