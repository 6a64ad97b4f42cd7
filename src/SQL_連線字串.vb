''' <summary>
''' Builds connection strings and stores them in SQL_Module's shared fields. ConString points at the
''' main ERP catalog, and ConString1, ConString3 and ConString4 point at three other catalogs.
''' ConString2 points at the catalog named by 全域變數.圖片庫, and AccessConString points at a local Jet
''' database file. Every SQL Server string takes its server from 全域變數.登入人IP, so that value must be
''' set before these subs run. Each paired test and production sub writes identical text to the same
''' field, so whichever runs last wins.
''' </summary>
Module SQL_連線字串
    Friend Sub SQL_連線字串_測試()
        ' Max pool size = 200 caps the pooled connections for this string. Connection Timeout=0
        ' makes opening a connection wait indefinitely instead of failing after a time limit.
        SQL_Module.ConString = "Data Source=" & 全域變數.登入人IP &
            ";Initial Catalog=MIVETRO-GPS-ERP-SYS" &
            ";Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200;Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_正式()
        SQL_Module.ConString = "Data Source=" & 全域變數.登入人IP &
           ";Initial Catalog=MIVETRO-GPS-ERP-SYS" &
           ";Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200;Connection Timeout=0"
    End Sub
    ''' <summary>
    ''' The catalog name is read from 全域變數.圖片庫 at call time. If that value changes later, this sub
    ''' must run again before ConString2 reflects it.
    ''' </summary>
    Friend Sub SQL_連線字串_圖片資料庫()
        SQL_Module.ConString2 = "Data Source=" & 全域變數.登入人IP &
         ";Initial Catalog=" & 全域變數.圖片庫 &
         ";Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200;Connection Timeout=0"
    End Sub

    Friend Sub SQL_連線字串_本機()
        ' StartupPath is the folder of the running executable, so HabitData.mdb must sit beside
        ' the program.
        Dim Path As String = System.Windows.Forms.Application.StartupPath
        SQL_Module.AccessConString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
            Path & "/HabitData.mdb;Jet OLEDB:Database Password=<local_db_password>;Persist Security Info=False;User ID=Admin"
    End Sub
    Friend Sub SQL_連線字串_正式_工程SQL()
        SQL_Module.ConString1 = "Data Source=" & 全域變數.登入人IP & ";Initial Catalog=PROJECT-SYS;Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200; Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_測試_工程SQL()
        SQL_Module.ConString1 = "Data Source=" & 全域變數.登入人IP & ";Initial Catalog=PROJECT-SYS;Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200; Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_正式_管理SQL()
        SQL_Module.ConString3 = "Data Source=" & 全域變數.登入人IP & ";Initial Catalog=MIVETRO-VALMELOR-MSN;Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200; Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_測試_管理SQL()
        SQL_Module.ConString3 = "Data Source=" & 全域變數.登入人IP & ";Initial Catalog=MIVETRO-VALMELOR-MSN;Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200; Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_測試_LINE_SQL()
        SQL_Module.ConString4 = "Data Source=" & 全域變數.登入人IP & ";Initial Catalog=MIVETRO-LINE-AUTO;Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200; Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_正式_LINE_SQL()
        SQL_Module.ConString4 = "Data Source=" & 全域變數.登入人IP & ";Initial Catalog=MIVETRO-LINE-AUTO;Persist Security Info=True;User ID=<db_user>;Password=<db_password>;Max pool size = 200;Connection Timeout=0"
    End Sub
End Module
