Partial Module SQL_資料庫系統管理

#Region "共用"
    ''' <summary>Header text of slot i for a column alias; an empty slot takes the default name first.</summary>
    Private Function 欄名(ByVal i As Integer, ByVal 預設 As String) As String
        ' An empty slot is given the default permanently, so later reads of 表頭(i) also see it.
        ' Doubling "]" keeps the text inside one bracketed alias: "A]B" becomes "[A]]B]".
        If String.IsNullOrEmpty(表頭(i)) Then 表頭(i) = 預設
        Return "[" & 表頭(i).Replace("]", "]]") & "]"
    End Function

    ''' <summary>"CC01, CC02, ..." for the 權限數量 permission columns (each with 字尾 appended).</summary>
    Private Function 權限欄位(Optional ByVal 字首 As String = "", Optional ByVal 字尾 As String = "") As String
        Dim 欄 As New List(Of String)
        ' With 權限數量 = 12 this yields CC01 to CC12.
        For i As Integer = 1 To 權限數量
            ' Pads to two digits: i = 5 gives "05" and i = 12 gives "12". The same digits replace
            ' "#", so 權限欄位("", " = @CC#") gives "CC01 = @CC01, CC02 = @CC02, ...".
            Dim HH As String = If(i < 10, "0" & i, i.ToString)
            欄.Add(字首.Replace("#", HH) & "CC" & HH & 字尾.Replace("#", HH))
        Next
        Return String.Join(", ", 欄)
    End Function

    ''' <summary>Queues @CC01.. from the form's CheckBox1..CheckBox(權限數量).</summary>
    Private Sub 權限參數(ByVal 表單 As Form)
        For i As Integer = 1 To 權限數量
            ' Find searches nested containers as well. Indexing (0) throws when CheckBoxi is
            ' missing, and CType throws when the control found is not a CheckBox.
            Dim cb As CheckBox = CType(表單.Controls.Find("CheckBox" & i.ToString, True)(0), CheckBox)
            ' The name is padded the same way as in 權限欄位, so CheckBox5 feeds @CC05 and pairs with
            ' column CC05.
            SQL參數("@CC" & If(i < 10, "0" & i, i.ToString), cb.Checked)
        Next
    End Sub

    ''' <summary>Server-side path of an uploaded file in FTP folder n (the folder the SQL server reads with OPENROWSET).</summary>
    Private Function FTP檔案(ByVal n As Integer, ByVal 檔名 As String) As String
        ' OPENROWSET BULK accepts only a literal path, not a parameter, so the path is spliced
        ' into the SQL. Doubling single quotes keeps a name like "a'b.png" inside the literal as
        ' "a''b.png".
        Return (FTP物理位置 & AA(n) & "\" & 檔名).Replace("'", "''")
    End Function
#End Region

#Region "系統通用變數管理"
    Friend Sub SQL_資料庫狀態()
        Call ConnOpen()
        ' sys.master_files counts size in 8 KB pages, so 1280 pages give 1280 * 8.0 / 1024 = 10
        ' MB. The 8.0 keeps the division from being integer. database_id > 4 leaves out master,
        ' tempdb, model and msdb.
        SQL1 = "SELECT DB_NAME(database_id) AS " & 欄名(160, "資料庫") & ", physical_name AS " & 欄名(161, "實體檔案") &
               ", type_desc AS " & 欄名(162, "檔案類型") & ", state_desc AS " & 欄名(163, "檔案狀態") &
               ", size * 8.0 / 1024 AS " & 欄名(164, "檔案大小") & " FROM sys.master_files WHERE database_id > 4 ORDER BY DB_NAME(database_id), file_id"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_伺服器1清單()
        Call ConnOpen()
        ' Lists user databases only, using the same system-database filter as SQL_資料庫狀態.
        SQL1 = "SELECT name AS " & 欄名(160, "資料庫") & " FROM sys.databases WHERE database_id > 4 ORDER BY name"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Truncates the LOG of database PA (simple recovery, shrink the log file, back to full).</summary>
    Friend Sub SQL_主資料庫LOG檔案截斷()
        ' USE and ALTER DATABASE take an identifier, not a parameter, so the name is
        ' bracket-quoted with "]" doubled.
        Dim 庫 As String = "[" & PA.Replace("]", "]]") & "]"
        Call ConnOpen()
        ' USE runs first so that SHRINKFILE acts on database PA, on its file id 2, to a target of
        ' 1 MB. SIMPLE recovery lets the log truncate before the shrink, and FULL is restored
        ' afterwards.
        SQL1 = "USE " & 庫 & "; ALTER DATABASE " & 庫 & " SET RECOVERY SIMPLE; DBCC SHRINKFILE (2, 1); ALTER DATABASE " & 庫 & " SET RECOVERY FULL"
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    ''' <summary>Saves the idle times of 時間1_tb/時間2_tb over the row that held PA1/PA2.</summary>
    Friend Sub SQL_系統閒置時間設定修改()
        Call ConnOpen()
        ' The row is found by its old values, so PA1/PA2 must still hold what was read from the
        ' table. Otherwise no row changes.
        SQL1 = "UPDATE 系統閒置時間設定 SET timeExit = @timeExit, timeExit2 = @timeExit2 WHERE timeExit = @舊1 AND timeExit2 = @舊2"
        ' Val then CInt: "abc" gives 0, and "12.6" gives 13.
        SQL參數("@timeExit", CInt(Val(系統通用變數管理.時間1_tb.Text)))
        SQL參數("@timeExit2", CInt(Val(系統通用變數管理.時間2_tb.Text)))
        SQL參數("@舊1", CInt(Val(PA1)))
        SQL參數("@舊2", CInt(Val(PA2)))
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統預測值修改()
        Call ConnOpen()
        ' There is no WHERE clause, so every row of 系統預設值 receives these values.
        SQL1 = "UPDATE 系統預設值 SET 密碼重設天數 = @密碼重設天數, 行政採購二級 = @行政採購二級, 建築採購二級 = @建築採購二級,
                比例1 = @比例1, 比例2 = @比例2, 比例3 = @比例3, 圖片伺服器上限 = @圖片伺服器上限"
        With 系統通用變數管理
            SQL參數("@密碼重設天數", CInt(Val(.密碼重設天數_tb.Text)))
            SQL參數("@行政採購二級", CDbl(.NUP_1.Value))
            SQL參數("@建築採購二級", CDbl(.NUP_2.Value))
            SQL參數("@比例1", CDbl(.NUP_3.Value))
            SQL參數("@比例2", CDbl(.NUP_4.Value))
            SQL參數("@比例3", CDbl(.NUP_5.Value))
            SQL參數("@圖片伺服器上限", CInt(.MAX_nud.Value))
        End With
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_系統語言控制_介面()
        Call ConnOpen()
        ' GROUP BY 編碼 gives one row per interface code, and 類 is its first two characters, so
        ' "H601" gives "H6".
        SQL1 = "SELECT LEFT(編碼, 2) AS 類, 編碼 AS " & 欄名(0, "介面") & " FROM 系統介面語言 GROUP BY 編碼 ORDER BY 編碼"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Controls of interface PA.</summary>
    Friend Sub SQL_系統語言控制_控件()
        Call ConnOpen()
        ' Grouping removes duplicates: a control that has a row for each language is listed once.
        SQL1 = "SELECT 控件 AS " & 欄名(1, "控件") & " FROM 系統介面語言 WHERE 編碼 = @編碼 GROUP BY 控件 ORDER BY 控件"
        SQL參數("@編碼", PA)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Texts of control PA1 in interface PA, one row a language (繁體中文, Indonesian, English).</summary>
    Friend Sub SQL_系統語言控制_內容()
        Call ConnOpen()
        SQL1 = "SELECT 語言 AS " & 欄名(2, "語言") & ", 內容 AS " & 欄名(3, "內容") & " FROM 系統介面語言 WHERE 編碼 = @編碼 AND 控件 = @控件 ORDER BY 語言 DESC"
        SQL參數("@編碼", PA)
        SQL參數("@控件", PA1)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Renames the selected control key (介面_tb/控件_tb) to 介面2_tb/控件2_tb in every language.</summary>
    Friend Sub SQL_系統語言控制_修改()
        Call ConnOpen()
        ' Updates all language rows of the old 編碼/控件 pair together, so the key stays consistent
        ' across languages.
        SQL1 = "UPDATE 系統介面語言 SET 編碼 = @新編碼, 控件 = @新控件 WHERE 編碼 = @編碼 AND 控件 = @控件"
        With 系統通用變數管理
            ' A blank new box keeps the old part. Filling only 控件2_tb renames the control and
            ' leaves the interface code unchanged.
            SQL參數("@新編碼", If(.介面2_tb.Text = "", .介面_tb.Text, .介面2_tb.Text))
            SQL參數("@新控件", If(.控件2_tb.Text = "", .控件_tb.Text, .控件2_tb.Text))
            SQL參數("@編碼", .介面_tb.Text)
            SQL參數("@控件", .控件_tb.Text)
        End With
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    ''' <summary>Saves text PA20 for language PA21 of the selected control.</summary>
    Friend Sub SQL_系統語言控制_內容修改()
        Call ConnOpen()
        ' 介面_tb and 控件_tb must still show the selected key. Only the row for language PA21
        ' changes.
        SQL1 = "UPDATE 系統介面語言 SET 內容 = @內容 WHERE 編碼 = @編碼 AND 控件 = @控件 AND 語言 = @語言"
        SQL參數("@內容", PA20)
        SQL參數("@編碼", 系統通用變數管理.介面_tb.Text)
        SQL參數("@控件", 系統通用變數管理.控件_tb.Text)
        SQL參數("@語言", PA21)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_系統通用變數管理_圖片載入()
        Call ConnOpen()
        SQL1 = "SELECT 圖片 FROM 系統介面圖片 WHERE 編碼 = @編碼"
        SQL參數("@編碼", 系統通用變數管理.介面_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>Stores the file uploaded to FTP folder AA(4) as the interface's picture.</summary>
    Friend Sub SQL_系統通用變數管理_圖片新增()
        Call ConnOpen()
        ' SINGLE_BLOB returns the whole file as one row with one varbinary column, BULKCOLUMN. The
        ' SQL server reads the file itself, so the path must be reachable from that server, and
        ' the statement fails if the file is absent.
        SQL1 = "INSERT INTO 系統介面圖片 (編碼, 圖片) SELECT @編碼, BULKCOLUMN FROM OPENROWSET ( BULK '" &
               FTP檔案(4, 系統通用變數管理.檔案名稱_tb.Text) & "', SINGLE_BLOB) AS 介面圖檔"
        SQL參數("@編碼", 系統通用變數管理.介面_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統通用變數管理_圖片修改()
        Call ConnOpen()
        ' Same file read as 圖片新增, but it replaces the picture of an existing 編碼. When no row has
        ' that 編碼, nothing changes.
        SQL1 = "UPDATE 系統介面圖片 SET 圖片 = (SELECT BULKCOLUMN FROM OPENROWSET ( BULK '" &
               FTP檔案(4, 系統通用變數管理.檔案名稱_tb.Text) & "', SINGLE_BLOB) AS 介面圖檔) WHERE 編碼 = @編碼"
        SQL參數("@編碼", 系統通用變數管理.介面_tb.Text)
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "特別功能"
    Friend Sub SQL_特別功能_介面一()
        Call ConnOpen()
        ' Only 繁體中文 texts are listed. 修改一 writes back to that same language.
        SQL1 = "SELECT 編碼 AS 介面, 控件, 內容 FROM 系統介面語言 WHERE 語言 = N'繁體中文' ORDER BY 編碼, 控件"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Writes text PA10 of control PA8 in interface PA9.</summary>
    Friend Sub SQL_特別功能_修改一()
        Call ConnOpen()
        SQL1 = "UPDATE 系統介面語言 SET 內容 = @內容 WHERE 編碼 = @編碼 AND 控件 = @控件 AND 語言 = N'繁體中文'"
        SQL參數("@內容", PA10)
        SQL參數("@編碼", PA9)
        SQL參數("@控件", PA8)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub
#End Region

#Region "FTP資料夾管理"
    Friend Sub SQL_FTP資料夾管理表()
        Call SQL_FTP資料夾路徑分配()
    End Sub

    Private Sub FTP資料夾參數()
        SQL參數("@資料夾名稱", FTP資料夾管理.資料夾名稱_tb.Text)
        SQL參數("@指定頁面", FTP資料夾管理.指定頁面_tb.Text)
        SQL參數("@備註", FTP資料夾管理.備註_tb.Text)
        ' A blank or non-numeric 指定 box is stored as 0.
        SQL參數("@指定", CInt(Val(FTP資料夾管理.指定_tb.Text)))
    End Sub

    Friend Sub SQL_FTP資料夾管理表_新增()
        Call ConnOpen()
        SQL1 = "INSERT INTO FTP資料夾管理 (資料夾名稱, 指定頁面, 備註, 指定) VALUES (@資料夾名稱, @指定頁面, @備註, @指定)"
        FTP資料夾參數()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_FTP資料夾管理表_修改()
        Call ConnOpen()
        ' 資料夾名稱 only selects the row, so this update cannot rename a folder.
        SQL1 = "UPDATE FTP資料夾管理 SET 指定頁面 = @指定頁面, 備註 = @備註, 指定 = @指定 WHERE 資料夾名稱 = @資料夾名稱"
        FTP資料夾參數()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_FTP資料夾管理表_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM FTP資料夾管理 WHERE 資料夾名稱 = @資料夾名稱"
        SQL參數("@資料夾名稱", FTP資料夾管理.資料夾名稱_tb.Text)
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "系統權限預設表"
    Friend Sub SQL_系統權限預設表()
        Call ConnOpen()
        SQL1 = "SELECT 職稱, 級別, " & 權限欄位() & " FROM 系統權限預設表 ORDER BY 級別, 職稱"
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Writes 系統權限預設表's checkboxes into table PA for job title PA10.</summary>
    Friend Sub SQL_系統權限預設表修改()
        Call ConnOpen()
        ' The table name comes from PA and is bracket-quoted. 權限欄位 builds "CC01 = @CC01, ..." and
        ' 權限參數 supplies the matching values from the form's checkboxes.
        SQL1 = "UPDATE [" & PA.Replace("]", "]]") & "] SET " & 權限欄位("", " = @CC#") & " WHERE 職稱 = @職稱"
        權限參數(系統權限預設表)
        SQL參數("@職稱", PA10)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub
#End Region

#Region "系統使用者管理"
    Friend Sub SQL_系統權限預設表_單一讀取()
        Call ConnOpen()
        SQL1 = "SELECT 職稱, 級別, " & 權限欄位() & " FROM 系統權限預設表 WHERE 職稱 = @職稱"
        SQL參數("@職稱", 系統使用者管理.職稱_cb.Text)
        Call CmdSet_For_DGV()
    End Sub

    ''' <summary>Users whose name, account, unit or title matches PA (all users when PA is empty).</summary>
    Friend Sub SQL_系統使用者管理_使用者清單()
        Call ConnOpen()
        ' Account and name match as substrings through @樣式. Department, division, section, group
        ' and title must match exactly.
        SQL1 = "SELECT 帳號, ID卡號, 密碼, 姓名, 部門, 處別, 課別, 組別, NAS密碼, 級別, 職稱, NAS帳號, " & 權限欄位() &
               " FROM 使用者權限管理表 WHERE (@PA = '' OR 帳號 LIKE @樣式 OR 姓名 LIKE @樣式 OR 部門 = @PA OR 處別 = @PA OR 課別 = @PA
                OR 組別 = @PA OR 職稱 = @PA) ORDER BY 部門, 級別, 帳號"
        ' A Nothing PA becomes "", so the @PA = '' branch returns every user.
        SQL參數("@PA", If(PA, ""))
        SQL參數("@樣式", "%" & PA & "%")
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_系統使用者管理_下拉清單_職稱()
        Call ConnOpen()
        SQL1 = "SELECT 職稱, 級別 FROM 系統權限預設表 ORDER BY 級別, 職稱"
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統使用者管理_下拉清單_部門()
        Call SQL_人事系統管理.SQL_系統組織結構圖_部門()
    End Sub

    ''' <summary>Divisions whose code starts with PA20 (the department's first character).</summary>
    Friend Sub SQL_系統使用者管理_下拉清單_處別()
        Call ConnOpen()
        ' LIKE with PA20 & "%" matches codes that begin with PA20, so "A" gives "A%". Grouping
        ' lists each code once, and empty codes are skipped.
        SQL1 = "SELECT 處別 AS 處 FROM 使用者權限管理表 WHERE 處別 LIKE @前綴 AND 處別 <> '' GROUP BY 處別 ORDER BY 處別"
        SQL參數("@前綴", PA20 & "%")
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統使用者管理_下拉清單_課別()
        Call ConnOpen()
        SQL1 = "SELECT 課別 FROM 使用者權限管理表 WHERE 課別 LIKE @前綴 AND 課別 <> '' GROUP BY 課別 ORDER BY 課別"
        SQL參數("@前綴", PA20 & "%")
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統使用者管理_下拉清單_組別()
        Call ConnOpen()
        SQL1 = "SELECT 組別 FROM 使用者權限管理表 WHERE 組別 LIKE @前綴 AND 組別 <> '' GROUP BY 組別 ORDER BY 組別"
        SQL參數("@前綴", PA20 & "%")
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統使用者管理_帳號查詢()
        Call ConnOpen()
        ' Returns a row only when the account already exists.
        SQL1 = "SELECT 帳號 FROM 使用者權限管理表 WHERE 帳號 = @帳號"
        SQL參數("@帳號", 系統使用者管理.帳號_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    Private Sub 使用者參數()
        With 系統使用者管理
            SQL參數("@帳號", .帳號_tb.Text)
            SQL參數("@密碼", .密碼_tb.Text)
            SQL參數("@姓名", .姓名_tb.Text)
            SQL參數("@部門", .部門_cb.Text)
            SQL參數("@處別", .處別_cb.Text)
            SQL參數("@課別", .課別_cb.Text)
            SQL參數("@組別", .組別_cb.Text)
            SQL參數("@職稱", .職稱_cb.Text)
            SQL參數("@級別", .級別_cb.Text)
            SQL參數("@NAS帳號", .NAS帳號_tb.Text)
            SQL參數("@NAS密碼", .NAS密碼_tb.Text)
        End With
    End Sub

    Friend Sub SQL_系統使用者管理_新增()
        Call ConnOpen()
        ' The column list and the value list come from the same loop, so CC01 to CCnn line up with
        ' @CC01 to @CCnn.
        SQL1 = "INSERT INTO 使用者權限管理表 (帳號, 密碼, 姓名, 部門, 處別, 課別, 組別, 職稱, 級別, NAS帳號, NAS密碼, " & 權限欄位() &
               ") VALUES (@帳號, @密碼, @姓名, @部門, @處別, @課別, @組別, @職稱, @級別, @NAS帳號, @NAS密碼, " & 權限欄位("@") & ")"
        使用者參數()
        權限參數(系統使用者管理)
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>Saves the account's data; an empty password, title or level keeps the stored one.</summary>
    Friend Sub SQL_系統使用者管理_修改()
        Call ConnOpen()
        ' An empty 密碼, 職稱 or 級別 keeps the stored value. Every other field is overwritten, even
        ' when blank.
        SQL1 = "UPDATE 使用者權限管理表 SET 密碼 = CASE WHEN @密碼 = '' THEN 密碼 ELSE @密碼 END, 姓名 = @姓名, 部門 = @部門, 處別 = @處別,
                課別 = @課別, 組別 = @組別, 職稱 = CASE WHEN @職稱 = '' THEN 職稱 ELSE @職稱 END,
                級別 = CASE WHEN @級別 = '' THEN 級別 ELSE @級別 END, NAS帳號 = @NAS帳號, NAS密碼 = @NAS密碼 WHERE 帳號 = @帳號"
        使用者參數()
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統使用者管理_權限修改()
        Call ConnOpen()
        ' Changes only the permission columns of account 帳號_tb. 修改 leaves these columns alone.
        SQL1 = "UPDATE 使用者權限管理表 SET " & 權限欄位("", " = @CC#") & " WHERE 帳號 = @帳號"
        權限參數(系統使用者管理)
        SQL參數("@帳號", 系統使用者管理.帳號_tb.Text)
        Call CmdSet_For_dr()
    End Sub

    Friend Sub SQL_系統使用者管理_刪除()
        Call ConnOpen()
        SQL1 = "DELETE FROM 使用者權限管理表 WHERE 帳號 = @帳號"
        SQL參數("@帳號", 系統使用者管理.帳號_tb.Text)
        Call CmdSet_For_dr()
    End Sub
#End Region

#Region "供應商類別管理"
    Friend Sub SQL_供應商類別()
        Call ConnOpen()
        SQL1 = "SELECT 編碼, 語言, 類別 FROM 供應商類別管理 ORDER BY 編碼, 語言 DESC"
        Call CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_供應商類別管理_最後一筆資料()
        Call ConnOpen()
        ' Reads the single highest 編碼 in sort order. When the table is empty, no row comes back.
        SQL1 = "SELECT TOP (1) 編碼 FROM 供應商類別管理 ORDER BY 編碼 DESC"
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>One language row: code PA1, language PA2, name PA3.</summary>
    Friend Sub SQL_供應商類別管理_新增()
        Call ConnOpen()
        ' Adds one row per call, so each language of a category needs its own call with the same
        ' PA1.
        SQL1 = "INSERT INTO 供應商類別管理 (編碼, 語言, 類別) VALUES (@編碼, @語言, @類別)"
        SQL參數("@編碼", PA1)
        SQL參數("@語言", PA2)
        SQL參數("@類別", PA3)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_供應商類別管理_修改()
        Call ConnOpen()
        SQL1 = "UPDATE 供應商類別管理 SET 類別 = @類別 WHERE 編碼 = @編碼 AND 語言 = @語言"
        SQL參數("@編碼", PA1)
        SQL參數("@語言", PA2)
        SQL參數("@類別", PA3)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub

    Friend Sub SQL_供應商類別管理_刪除()
        Call ConnOpen()
        ' The WHERE clause has no language condition, so it removes the rows of every language for
        ' code PA1.
        SQL1 = "DELETE FROM 供應商類別管理 WHERE 編碼 = @編碼"
        SQL參數("@編碼", PA1)
        Call CmdSet_For_dr()
        conn.Close()
    End Sub
#End Region

End Module
