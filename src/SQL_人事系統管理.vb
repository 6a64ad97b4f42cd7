Partial Module SQL_人事系統管理

#Region "公司組織結構"
    Friend Sub SQL_系統組織結構圖_部門()
        Call ConnOpen()
        ' One row per distinct non-empty department, in alphabetical order; rows with NULL or ''
        ' in 部門 drop out because both fail the <> '' test.
        SQL1 = "SELECT 部門 FROM 使用者權限管理表 WHERE 部門 <> '' GROUP BY 部門 ORDER BY 部門"
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>Staff of department PA.</summary>
    Friend Sub SQL_系統組織結構圖_部門_人員()
        Call ConnOpen()
        ' Sorting on 級別 first lists the people of PA's department by rank code, with names
        ' breaking ties; if no row matches PA, no rows come back.
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE 部門 = @部門 ORDER BY 級別, 姓名"
        SQL參數("@部門", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統組織結構圖_處別1()
        Call ConnOpen()
        ' Lists the same distinct, non-empty values for 處別, with the result column renamed 處. The
        ' 課別 and 組別 versions below follow this pattern and its matching staff query.
        SQL1 = "SELECT 處別 AS 處 FROM 使用者權限管理表 WHERE 處別 <> '' GROUP BY 處別 ORDER BY 處別"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統組織結構圖_處別_人員()
        Call ConnOpen()
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE 處別 = @處別 ORDER BY 級別, 姓名"
        SQL參數("@處別", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統組織結構圖_課別1()
        Call ConnOpen()
        SQL1 = "SELECT 課別 AS 課 FROM 使用者權限管理表 WHERE 課別 <> '' GROUP BY 課別 ORDER BY 課別"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統組織結構圖_課別_人員()
        Call ConnOpen()
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE 課別 = @課別 ORDER BY 級別, 姓名"
        SQL參數("@課別", PA)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統組織結構圖_組別1()
        Call ConnOpen()
        SQL1 = "SELECT 組別 AS 組 FROM 使用者權限管理表 WHERE 組別 <> '' GROUP BY 組別 ORDER BY 組別"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統組織結構圖_組別_人員()
        Call ConnOpen()
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE 組別 = @組別 ORDER BY 級別, 姓名"
        SQL參數("@組別", PA)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Person PA47: sets PA46 to their level, then lists their superiors (a higher level, i.e. a
    ''' smaller code, in the same department, and the company heads of level 01).
    ''' </summary>
    Friend Sub SQL_系統組織結構圖_單位主管1()
        Dim 部門 As String = ""
        PA46 = ""
        Call ConnOpen()
        SQL1 = "SELECT 級別, 部門 FROM 使用者權限管理表 WHERE 姓名 = @姓名"
        SQL參數("@姓名", PA47)
        Call CmdSet_For_dr()
        ' If PA47 names nobody, PA46 and 部門 stay empty. The second query's 級別 < '' then matches no
        ' row, so the grid comes back empty.
        If dr.Read Then
            PA46 = dr("級別").ToString
            部門 = dr("部門").ToString
        End If
        ' Closing conn ends the first read before the connection is reopened for the superiors
        ' query.
        conn.Close()
        Call ConnOpen()
        ' 級別 is compared as text. With PA46 = '04', people at levels '01' to '03' in the same 部門
        ' qualify, and so does any level '01' person from another department. Level '00' is
        ' excluded by the lower bound.
        SQL1 = "SELECT 姓名, 級別, 職稱 FROM 使用者權限管理表 WHERE 級別 > '00' AND 級別 < @級別 AND (部門 = @部門 OR 級別 = '01') ORDER BY 級別, 姓名"
        SQL參數("@級別", PA46)
        SQL參數("@部門", 部門)
        Call CmdSet_For_DGV()
    End Sub
#End Region

End Module
