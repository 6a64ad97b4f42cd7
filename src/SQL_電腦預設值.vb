''' <summary>
''' Reads and writes per-computer settings and per-interface list column heights in the local Access
''' database through SQL_Module. Every sub follows the same sequence: it opens the Access connection
''' with AccesConnOpen, places the statement text in the shared SQL1 field, then runs it with
''' AccesCmdSet_For_dr. Rows are keyed by 全域變數.電腦識別碼 or 全域變數.介面. Each spliced value passes through
''' SQL文字 first.
''' </summary>
Module SQL_電腦預設值
    ''' <summary>
    ''' 將單引號加倍，供 SQL 字串常值使用
    ''' </summary>
    Private Function SQL文字(ByVal 值 As Object) As String
        ' A value such as O'Neil becomes O''Neil, so the quote stays inside the SQL literal
        ' instead of ending it.
        Return Convert.ToString(值).Replace("'", "''")
    End Function

    ''' <summary>
    ''' SQL_電腦預設值查詢:
    ''' </summary>
    Friend Sub SQL_電腦預設值查詢()
        SQL_Module.AccesConnOpen() '开启
        ' SQL文字 doubles quotes only, so any wildcard characters in the identifier are still read
        ' as a pattern by LIKE.
        SQL_Module.SQL1 = "SELECT 低網速模式, 系統語言 FROM 電腦預設值 " _
                        & "WHERE 電腦識別碼 LIKE '" & SQL文字(全域變數.電腦識別碼) & "'" '指令
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    ''' SQL_電腦預設值建檔:
    ''' </summary>
    Friend Sub SQL_電腦預設值建檔()
        SQL_Module.AccesConnOpen() '开启
        SQL_Module.SQL1 = "INSERT INTO 電腦預設值 (電腦識別碼, 低網速模式, 系統語言) " _
                        & "VALUES ('" & SQL文字(全域變數.電腦識別碼) & "', '0', '" & "繁體中文" & "')"
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    ''' SQL_電腦預設值修改_低網速模式:
    ''' </summary>
    Friend Sub SQL_電腦預設值修改_低網速模式()
        Dim L As Integer
        ' The Boolean is stored as the text '1' or '0', matching the '0' default written by the
        ' insert sub; True gives '1'.
        If 全域變數.低網速模式 = True Then
            L = 1
        Else
            L = 0
        End If


        SQL_Module.AccesConnOpen() '开启
        SQL_Module.SQL1 = "UPDATE 電腦預設值 SET 低網速模式 = '" & L & "' " _
                        & "WHERE (電腦識別碼 LIKE '" & SQL文字(全域變數.電腦識別碼) & "')"
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    ''' SQL_電腦預設值修改_系統語言:
    ''' </summary>
    Friend Sub SQL_電腦預設值修改_系統語言()

        SQL_Module.AccesConnOpen() '开启
        SQL_Module.SQL1 = "UPDATE 電腦預設值 SET 系統語言 = '" & SQL文字(全域變數.系統語言) & "' " _
                        & "WHERE (電腦識別碼 LIKE '" & SQL文字(全域變數.電腦識別碼) & "')"
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    ''' SQL_清單欄位查詢:
    ''' </summary>
    Friend Sub SQL_清單欄位查詢()
        SQL_Module.AccesConnOpen() '开启
        SQL_Module.SQL1 = "SELECT L_1_1, L_2_1, L_3_1, L_1_2, L_2_2, L_3_2 FROM 介面欄高 " _
                        & "WHERE 介面編號 LIKE '" & SQL文字(全域變數.介面) & "'" '指令
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    ''' SQL_清單欄位建檔:
    ''' </summary>
    Friend Sub SQL_清單欄位建檔()
        SQL_Module.AccesConnOpen() '开启
        ' BBL1 to BBL3 fill L_1_1, L_2_1 and L_3_1, and BBL4 to BBL6 fill L_1_2, L_2_2 and L_3_2.
        ' The two update subs below split the same mapping between them.
        SQL_Module.SQL1 = "INSERT INTO 介面欄高 (介面編號, L_1_1, L_2_1, L_3_1, L_1_2, L_2_2, L_3_2) 
                VALUES ('" & SQL文字(全域變數.介面) & "', '" & SQL文字(全域變數.BBL1) & "', '" & SQL文字(全域變數.BBL2) & "', '" & SQL文字(全域變數.BBL3) & "', '" & SQL文字(全域變數.BBL4) & "', '" & SQL文字(全域變數.BBL5) & "', '" & SQL文字(全域變數.BBL6) & "')"
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    ''' SQL_清單欄位修改1_2_3:
    ''' </summary>
    Friend Sub SQL_清單欄位修改1_2_3()

        SQL_Module.AccesConnOpen() '开启
        ' Only the three _1 columns change here, and the _2 columns keep their stored values. An
        ' interface with no existing row gets no row from this update.
        SQL_Module.SQL1 = "UPDATE 介面欄高 SET L_1_1 = '" & SQL文字(全域變數.BBL1) & "', L_2_1 = '" & SQL文字(全域變數.BBL2) & "', L_3_1 = '" & SQL文字(全域變數.BBL3) & "' " _
                        & "WHERE (介面編號 LIKE '" & SQL文字(全域變數.介面) & "')" '指令
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

    ''' <summary>
    '''  SQL_清單欄位修改4_5_6:
    ''' </summary>
    Friend Sub SQL_清單欄位修改4_5_6()
        SQL_Module.AccesConnOpen() '开启
        SQL_Module.SQL1 = "UPDATE 介面欄高 SET L_1_2 = '" & SQL文字(全域變數.BBL4) & "', L_2_2 = '" & SQL文字(全域變數.BBL5) & "', L_3_2 = '" & SQL文字(全域變數.BBL6) & "' " _
                        & "WHERE (介面編號 LIKE '" & SQL文字(全域變數.介面) & "')" '指令
        SQL_Module.AccesCmdSet_For_dr() '指令集
    End Sub

End Module
