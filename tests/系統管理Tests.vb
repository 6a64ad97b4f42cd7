Imports System.IO
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' Administration screens opened from the main window: 系統通用變數管理 (with 特別功能), 系統權限預設表,
''' 系統使用者管理 and 公司組織結構.
''' </summary>
<Collection("UI")>
Public Class 系統管理Tests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so 測試環境.啟動 runs before each one.
    ''' The UI collection keeps these tests from running in parallel with the other tests in that
    ''' collection.
    ''' </summary>
    Public Sub New()
        測試環境.啟動()
    End Sub

    ''' <summary>
    ''' Builds an 8×8 PNG filled with one colour. The FTP test writes it as the upload file and
    ''' later compares the stored bytes with a second call for the same colour, so it relies on the
    ''' same colour giving the same bytes on each call.
    ''' </summary>
    Private Shared Function 圖檔(ByVal 色 As Color) As Byte()
        Using 圖 As New Bitmap(8, 8), 流 As New MemoryStream
            ' The Graphics object is disposed before Save, so the fill is finished when the bitmap
            ' is encoded. MemoryStream.ToArray returns every written byte, whatever the stream
            ' position is.
            Using g = Graphics.FromImage(圖)
                g.Clear(色)
            End Using
            圖.Save(流, Imaging.ImageFormat.Png)
            Return 流.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Gives the application's My.Forms. Its properties return the default instance of each form
    ''' and create one if none exists, and the tests reach the screens opened by menu clicks through
    ''' it.
    ''' </summary>
    Private Shared ReadOnly Property 表單 As Global.HX_VALMELOR_ERP_SYS.My.MyProject.MyForms
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the result is empty, so tests can
    ''' assert Null for a record that must not exist. Any extra rows are ignored.
    ''' </summary>
    Private Shared Function 查值(ByVal 指令 As String) As Object
        Dim 表 = 查表(指令)
        Return If(表.Rows.Count = 0, Nothing, 表.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Linear search that returns the first row whose cell text in column 欄 equals 值 exactly. A
    ''' missing row throws with the value in the message instead of returning -1. Each cell in that
    ''' column must hold a value, because ToString is called on it.
    ''' </summary>
    Private Shared Function 找列(ByVal 表格 As DataGridView, ByVal 欄 As Integer, ByVal 值 As String) As Integer
        For i As Integer = 0 To 表格.Rows.Count - 1
            If 表格(欄, i).Value.ToString = 值 Then Return i
        Next
        Throw New Exception("row not found: " & 值)
    End Function

    ''' <summary>
    ''' Builds the 128 values for CC01..CC128 in the same order as 權限欄. 位 = 0 makes every value "1".
    ''' 位 from 1 to 128 sets only that position: 權限值(3) gives "0, 0, 1, 0, …", so only CC03 is 1.
    ''' Any other value, such as -1, makes every value "0".
    ''' </summary>
    Private Shared Function 權限值(ByVal 位 As Integer) As String
        Dim 值(127) As String
        For i As Integer = 0 To 127
            值(i) = If(i + 1 = 位 OrElse 位 = 0, "1", "0")
        Next
        Return String.Join(", ", 值)
    End Function

    ''' <summary>
    ''' Lists CC01 to CC128. The "00" format pads 1–9 to two digits and leaves 100–128 at three, so
    ''' the names line up with the values from 權限值 and with the UPDATE in the FTP test.
    ''' </summary>
    Private Shared Function 權限欄() As String
        Return String.Join(", ", Enumerable.Range(1, 128).Select(Function(i) "CC" & i.ToString("00")))
    End Function

    ''' <summary>
    ''' Inserts a user straight into 使用者權限管理表 with password pw and every CC column set to 0
    ''' (權限值(-1)). A test then holds only the permissions it grants itself.
    ''' </summary>
    Private Shared Sub 新增使用者(ByVal 帳號 As String, ByVal 姓名 As String, ByVal 部門 As String, ByVal 處別 As String,
                              ByVal 課別 As String, ByVal 組別 As String, ByVal 職稱 As String, ByVal 級別 As String)
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 使用者權限管理表 (帳號, 密碼, 姓名, 部門, 處別, 課別, 組別, 職稱, 級別, {權限欄()}) VALUES (N'{帳號}', N'pw', N'{姓名}', N'{部門}', N'{處別}', N'{課別}', N'{組別}', N'{職稱}', N'{級別}', {權限值(-1)})")
    End Sub

    <Fact>
    Public Sub 系統通用變數_預設值與閒置時間存檔()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統通用變數管理_tsm.PerformClick()
                         處理訊息()
                         ' The screen is read through its default instance, and the assertions
                         ' expect this to be the one the menu click opened.
                         Dim f = 表單.系統通用變數管理
                         Try
                             ' The starting values 90 and 1800 are the ones the Finally writes
                             ' back, so a run that stops partway still leaves these defaults for
                             ' the next run.
                             Assert.Equal("90", f.密碼重設天數_tb.Text)
                             Assert.Equal("1800", f.時間1_tb.Text)
                             Assert.True(f.伺服器狀態_dgv.Rows.Count > 0)
                             f.密碼重設天數_tb.Text = "45"
                             ' NUP_1 is stored as 行政採購二級 and also copied into 全域變數.行政採購簽核級別基數,
                             ' which is checked at 86. NUP_3 goes to 比例1 and MAX_nud goes to
                             ' 圖片伺服器上限.
                             f.NUP_1.Value = 60
                             f.NUP_3.Value = 12.5D
                             f.MAX_nud.Value = 120
                             Assert.Equal("修改完成!!", 取訊息(Sub() f.修改_bt.PerformClick()))
                             ' 系統預設值 holds a single row. The row count shows that the save updated
                             ' that row instead of adding another one.
                             Dim 表 = 查表("SELECT 密碼重設天數, 行政採購二級, 比例1, 圖片伺服器上限 FROM 系統預設值")
                             Assert.Equal(1, 表.Rows.Count)
                             Assert.Equal(45, 表.Rows(0)(0))
                             Assert.Equal(60.0, 表.Rows(0)(1))
                             Assert.Equal(12.5, 表.Rows(0)(2))
                             Assert.Equal(120, 表.Rows(0)(3))
                             Assert.Equal(60.0, CDbl(全域變數.行政採購簽核級別基數))
                             ' The idle times are saved by their own button into their own table,
                             ' separately from 修改_bt. Saving them also updates 全域變數.timeExit.
                             f.時間1_tb.Text = "1500"
                             f.時間2_tb.Text = "50"
                             Assert.Equal("修改完成!!", 取訊息(Sub() f.閒置時間修改_bt.PerformClick()))
                             Dim 時間 = 查表("SELECT timeExit, timeExit2 FROM 系統閒置時間設定")
                             Assert.Equal(1, 時間.Rows.Count)
                             Assert.Equal(1500, 時間.Rows(0)(0))
                             Assert.Equal(50, 時間.Rows(0)(1))
                             Assert.Equal(1500, CInt(全域變數.timeExit))
                         Finally
                             ' Restores the database rows and both globals, because the saves
                             ' above changed them inside the shared process and later tests read
                             ' them.
                             f.Close() : 處理訊息(100)
                             管理員執行("MIVETRO-GPS-ERP-SYS", "UPDATE 系統預設值 SET 密碼重設天數 = 90, 行政採購二級 = 50, 比例1 = 10, 圖片伺服器上限 = 100")
                             管理員執行("MIVETRO-GPS-ERP-SYS", "UPDATE 系統閒置時間設定 SET timeExit = 1800, timeExit2 = 60")
                             全域變數.timeExit = 1800 : 全域變數.timeExit2 = 60
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 系統通用變數_介面語言逐層選取_翻譯後存檔()
        ' Inserts one row per language for interface T131 and control 測試_bt. The content grid at
        ' 121 must show exactly these three rows.
        For Each 語言 In {"繁體中文", "Indonesian", "English"}
            管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'T131', N'{語言}', N'測試_bt', N'舊{語言}')")
        Next
        ' Paths of the three translation files in the application folder. The Finally deletes them
        ' so no file from this run stays behind, and File.Delete does nothing for a path that does
        ' not exist.
        Dim 譯檔 = {"ch.txt", "en.txt", "in.txt"}.Select(Function(n) Path.Combine(Application.StartupPath, n)).ToArray()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統通用變數管理_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.系統通用變數管理
                         Try
                             點格(f.介面_dgv, 1, 找列(f.介面_dgv, 1, "T131"))
                             Assert.Equal("T131", f.介面_tb.Text)
                             Assert.Equal(1, f.控件_dgv.Rows.Count)
                             點格(f.控件_dgv, 0, 0)
                             Assert.Equal("測試_bt", f.控件_tb.Text)
                             Assert.Equal(3, f.內容_dgv.Rows.Count)
                             Assert.Equal("繁體中文", f.內容_dgv(0, 0).Value)
                             f.TabControl1.SelectedTab = f.系統預言設定_tab
                             ' nothing chosen to translate
                             Assert.Equal("沒有資料!!", 取訊息(Sub() f.翻譯_bt.PerformClick()))
                             點格(f.內容_dgv, 1, 0)
                             Assert.Equal("舊繁體中文", f.內容設定_tb.Text)
                             f.內容設定_tb.Text = "新內容"
                             ' The 2500 ms message pump is part of the captured action, so the
                             ' message compared is whatever appears within that time after the
                             ' click.
                             Assert.Equal("翻譯完成!!", 取訊息(Sub()
                                                              f.翻譯_bt.PerformClick()
                                                              處理訊息(2500)
                                                          End Sub))
                             ' Row 2, the third language row, shows the translated text in the
                             ' grid before anything is written. 語言修改_bt then stores it, and all
                             ' three stored rows must carry it.
                             Assert.Equal("新內容", f.內容_dgv(1, 2).Value)
                             Assert.Equal("修改完成!!", 取訊息(Sub() f.語言修改_bt.PerformClick()))
                             Dim 表 = 查表("SELECT 內容 FROM 系統介面語言 WHERE 編碼 = N'T131' AND 控件 = N'測試_bt'")
                             Assert.Equal(3, 表.Rows.Count)
                             Assert.All(表.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("新內容", r(0)))
                             ' rename the control key in every language
                             f.控件2_tb.Text = "測試2_bt"
                             ' Update_bt renames the control key for every language, so all three
                             ' rows move from 測試_bt to 測試2_bt.
                             f.Update_bt.PerformClick()
                             Assert.Equal(3, 查表("SELECT 內容 FROM 系統介面語言 WHERE 編碼 = N'T131' AND 控件 = N'測試2_bt'").Rows.Count)
                         Finally
                             f.Close() : 處理訊息(100)
                             For Each 檔 In 譯檔
                                 File.Delete(檔)
                             Next
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 系統通用變數_伺服器狀態_LOG截斷_工程圖庫可用性()
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統通用變數管理_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.系統通用變數管理
                         Try
                             ' The database list must include the main system database by name.
                             Assert.Contains(f.資料庫清單1_dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value.ToString = "MIVETRO-GPS-ERP-SYS")
                             ' Column 5 of the server status grid must be a
                             ' DGV進度條.DataGridViewProgressColumn, not a plain text column.
                             Assert.IsType(Of DGV進度條.DataGridViewProgressColumn)(f.伺服器狀態_dgv.Columns(5))
                             Assert.Equal("修改完成!!", 取訊息(Sub() f.LOG檔截斷3_bt.PerformClick()))
                             ' Saving a new name with 是否可用 set adds T137-IMAGE to 工程圖片資料庫管理 in the
                             ' PROJECT-SYS database. The row is then clicked to show the flag
                             ' loads back before it is cleared and saved again.
                             f.圖片資料庫名稱_tb.Text = "T137-IMAGE"
                             f.是否可用_ch.Checked = True
                             Assert.Equal("修改完成!!", 取訊息(Sub() f.圖片資料庫管理修改_bt.PerformClick()))
                             點格(f.工程圖片資料庫管理_dgv, 0, 找列(f.工程圖片資料庫管理_dgv, 0, "T137-IMAGE"))
                             Assert.True(f.是否可用_ch.Checked)
                             f.是否可用_ch.Checked = False
                             Assert.Equal("修改完成!!", 取訊息(Sub() f.圖片資料庫管理修改_bt.PerformClick()))
                             Dim 表 = 查表("SELECT 是否可用 FROM [PROJECT-SYS].dbo.工程圖片資料庫管理 WHERE 工程圖片資料庫 = N'T137-IMAGE'")
                             Assert.Equal(1, 表.Rows.Count)
                             ' Exactly one row must exist, so the second save updated the record
                             ' instead of inserting a duplicate.
                             Assert.False(CBool(表.Rows(0)(0)))
                         Finally
                             f.Close() : 處理訊息(100)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 系統通用變數_介面圖片經FTP入系統與修改_限王志明()
        啟動FTP()
        管理員執行("MIVETRO-GPS-ERP-SYS", "INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'T138', N'繁體中文', N'乙_lb', N'乙')")
        UiThread.Run(Sub()
                         ' the administrator sees the image buttons disabled
                         Dim 主 = 以管理員登入()
                         主.系統通用變數管理_tsm.PerformClick()
                         處理訊息()
                         ' In this first pass, the administrator's session has the insert button
                         ' disabled.
                         Assert.False(表單.系統通用變數管理.圖檔入系統_bt.Enabled)
                         表單.系統通用變數管理.Close() : 處理訊息(100)
                     End Sub)
        新增使用者("t138", "王志明", "", "", "", "", "系統管理員", "00")
        管理員執行("MIVETRO-GPS-ERP-SYS", $"UPDATE 使用者權限管理表 SET {String.Join(", ", Enumerable.Range(1, 128).Select(Function(i) "CC" & i.ToString("00") & " = 1"))} WHERE 帳號 = N't138'")
        ' In the second pass the user is t138, created with the 姓名 from the test title, title
        ' 系統管理員, level 00 and every CC column set to 1 by the UPDATE above. The button enabled at
        ' 203 contrasts with the disabled one above.
        UiThread.Run(Sub()
                         ' The administrator session from the first pass is ended first, so 登入為
                         ' signs in t138.
                         LoginTests.登出()
                         ' Declared outside Try so the Finally can tell whether the screen was
                         ' ever reached.
                         Dim f As 系統通用變數管理 = Nothing
                         Try
                             ' 登入為 returns Nothing when the sign-in succeeds.
                             Assert.Null(LoginTests.登入為("t138", "pw"))
                             處理訊息()
                             指向FTP()
                             測試環境.主視窗.系統通用變數管理_tsm.PerformClick()
                             處理訊息()
                             f = 表單.系統通用變數管理
                             f.TabControl1.SelectedTab = f.系統預言設定_tab
                             Assert.True(f.圖檔入系統_bt.Enabled)
                             點格(f.介面_dgv, 1, 找列(f.介面_dgv, 1, "T138"))
                             Assert.Null(f.介面_pb.Image)
                             ' Uploads are placed in the SYSTEM folder under the FTP root. 檔案名稱_tb
                             ' holds only the file name, not the full path.
                             Dim 上傳 = Path.Combine(FTP根目錄, "SYSTEM", "t138.png")
                             ' no file named yet
                             f.檔案名稱_tb.Text = ""
                             Assert.Equal("請先選擇圖檔", 取訊息(Sub() f.圖檔入系統_bt.PerformClick()))
                             Assert.Null(查值("SELECT 編碼 FROM 系統介面圖片 WHERE 編碼 = N'T138'"))
                             File.WriteAllBytes(上傳, 圖檔(Color.Red))
                             f.檔案名稱_tb.Text = "t138.png"
                             ' A successful insert removes the uploaded file (214), stores exactly
                             ' its bytes for T138 (215) and then shows the picture.
                             f.圖檔入系統_bt.PerformClick()
                             Assert.False(File.Exists(上傳))
                             Assert.Equal(圖檔(Color.Red), CType(查值("SELECT 圖片 FROM 系統介面圖片 WHERE 編碼 = N'T138'"), Byte()))
                             Assert.NotNull(f.介面_pb.Image)
                             ' a second insert is refused; a change replaces the picture
                             File.WriteAllBytes(上傳, 圖檔(Color.Blue))
                             f.檔案名稱_tb.Text = "t138.png"
                             ' Inserting for an interface that already has a picture is refused
                             ' and leaves one row. 圖檔修改_bt is the path that replaces the picture,
                             ' and it also consumes the upload.
                             Assert.Equal("此介面已有圖檔，請用圖檔修改", 取訊息(Sub() f.圖檔入系統_bt.PerformClick()))
                             Assert.Equal(1, 查表("SELECT 編碼 FROM 系統介面圖片 WHERE 編碼 = N'T138'").Rows.Count)
                             取訊息(Sub() f.圖檔修改_bt.PerformClick())
                             Assert.False(File.Exists(上傳))
                             Assert.Equal(圖檔(Color.Blue), CType(查值("SELECT 圖片 FROM 系統介面圖片 WHERE 編碼 = N'T138'"), Byte()))
                         Finally
                             ' In a single-line If the statements after the colon belong to it, so
                             ' the message pump runs only when the screen was opened.
                             ' LoginTests.登出 then ends the t138 session.
                             If f IsNot Nothing Then f.Close() : 處理訊息(100)
                             LoginTests.登出()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 特別功能_整批修改介面文字()
        管理員執行("MIVETRO-GPS-ERP-SYS", "INSERT INTO 系統介面語言 (編碼, 語言, 控件, 內容) VALUES (N'T132', N'繁體中文', N'甲_lb', N'甲'), (N'T132', N'English', N'甲_lb', N'A')")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統通用變數管理_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.系統通用變數管理
                         Dim 錯誤 As Exception = Nothing
                         ' 特別功能_bt at 258 does not return while the dialog is open. The dialog is
                         ' therefore worked from a WinForms Timer whose Tick runs on the UI thread
                         ' while the dialog is shown, polling every 100 ms.
                         Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 100}
                         AddHandler 計時.Tick, Sub()
                                                 ' Reads the m_ backing field instead of the My.Forms
                                                 ' property, so polling never creates a form. Tick
                                                 ' returns early until the dialog exists and is
                                                 ' visible.
                                                 Dim d = 表單.m_特別功能
                                                 If d Is Nothing OrElse Not d.Visible Then Return
                                                 計時.Stop()
                                                 Try
                                                     ' The timer was stopped first, so this body runs
                                                     ' only once. The row is found through the 介面 column
                                                     ' and edited through the 內容 column, both looked up
                                                     ' by name.
                                                     Dim i = 找列(d.介面_dgv, d.介面_dgv.Columns("介面").Index, "T132")
                                                     d.介面_dgv("內容", i).Value = "甲。"
                                                     d.修改_bt.PerformClick()
                                                 Catch ex As Exception
                                                     錯誤 = ex
                                                 Finally
                                                     ' Closing the dialog in Finally, even after a
                                                     ' failure, lets 特別功能_bt return. An exception inside
                                                     ' Tick is kept in 錯誤 and rethrown at 259, where the
                                                     ' test sees it.
                                                     d.Close()
                                                 End Try
                                             End Sub
                         Try
                             計時.Start()
                             f.特別功能_bt.PerformClick()
                             If 錯誤 IsNot Nothing Then Throw 錯誤
                             ' Only the 繁體中文 row of T132 changes, and the English row keeps A.
                             Assert.Equal("甲。", 查值("SELECT 內容 FROM 系統介面語言 WHERE 編碼 = N'T132' AND 語言 = N'繁體中文'"))
                             Assert.Equal("A", 查值("SELECT 內容 FROM 系統介面語言 WHERE 編碼 = N'T132' AND 語言 = N'English'"))
                         Finally
                             計時.Dispose()
                             f.Close() : 處理訊息(100)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 系統權限預設表_選職稱修改權限_寫入預設表與該職稱使用者()
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 系統權限預設表 (職稱, 級別, {權限欄()}) VALUES (N'T133職稱', N'04', {權限值(3)})")
        新增使用者("t133", "T133人員", "", "", "", "", "T133職稱", "04")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統權限預設表_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.系統權限預設表
                         Try
                             ' The title list includes 系統管理員 as well as the T133職稱 row inserted
                             ' above, which has only CC03 = 1.
                             Assert.Contains("系統管理員", f.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
                             ' Both screens must label the same permission checkbox with the same
                             ' text.
                             Assert.Equal(表單.系統使用者管理.CheckBox5.Text, f.CheckBox5.Text)
                             ' row spacing: a click saves it and reloads both lists
                             GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.大間距1_ch, {EventArgs.Empty})
                             ' Choosing large spacing clears the small-spacing box and sets the
                             ' list rows to 75 pixels.
                             Assert.False(f.小間距1_ch.Checked)
                             Assert.Equal(75, f.清單1_dgv.Rows(0).Height)
                             點格(f.清單1_dgv, 0, 找列(f.清單1_dgv, 0, "T133職稱"))
                             ' The checkboxes mirror the title's defaults: CC03 on and CC05 off.
                             Assert.True(f.CheckBox3.Checked)
                             Assert.False(f.CheckBox5.Checked)
                             f.CheckBox3.Checked = False
                             f.CheckBox5.Checked = True
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.修改_bt.PerformClick()))
                             ' Saving writes the new flags to the title's default row and also to
                             ' t133, whose 職稱 matches.
                             For Each 表 In {"系統權限預設表 WHERE 職稱 = N'T133職稱'", "使用者權限管理表 WHERE 帳號 = N't133'"}
                                 Dim 列 = 查表("SELECT CC03, CC05 FROM " & 表).Rows(0)
                                 Assert.False(CBool(列(0)))
                                 Assert.True(CBool(列(1)))
                             Next
                             ' the administrator keeps every permission
                             Assert.True(CBool(查值("SELECT CC05 FROM 使用者權限管理表 WHERE 帳號 = N'admin'")))
                         Finally
                             f.Close() : 處理訊息(100)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 系統使用者管理_新增使用者_可用所授權限登入()
        新增使用者("t134dept", "T134部門人", "7.測試部", "71測試處", "711測試課", "7111測試組", "", "05")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統使用者管理_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.系統使用者管理
                         Try
                             Assert.Equal("**********", f.清單_dgv(2, 0).Value)
                             ' Every visible column must be wider than 30 pixels. The failure
                             ' message names the column and its width.
                             Assert.All(f.清單_dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible), Sub(c) Assert.True(c.Width > 30, c.Name & " " & c.Width))
                             ' t134dept exists only to supply the unit chain 7.測試部 > 71測試處 >
                             ' 711測試課 > 7111測試組 for the combo boxes to offer.
                             f.新增_bt.PerformClick()
                             f.帳號_tb.Text = "t134"
                             f.密碼_tb.Text = "pw134"
                             f.姓名_tb.Text = "T134新人"
                             ' Picking the department limits 處別 to the one unit found under it.
                             ' The following picks fill 課別 and then 組別 in turn.
                             f.部門_cb.SelectedIndex = f.部門_cb.FindStringExact("7.測試部")
                             Assert.Equal({"71測試處"}, f.處別_cb.Items.Cast(Of Object).Select(Function(o) o.ToString))
                             f.處別_cb.SelectedIndex = 0
                             f.課別_cb.SelectedIndex = 0
                             Assert.Equal("7111測試組", f.組別_cb.Items(0))
                             f.組別_cb.SelectedIndex = 0
                             ' Choosing the title fills 級別 with 00.
                             f.職稱_cb.SelectedIndex = f.職稱_cb.FindStringExact("系統管理員")
                             Assert.Equal("00", f.級別_cb.Text)
                             ' CheckBox2 maps to CC02, which is read back as true. CC43 stays
                             ' false.
                             f.CheckBox2.Checked = True
                             Assert.Equal("新增完成!!", 取訊息(Sub() f.確認新增_bt.PerformClick()))
                             ' Columns 0–7 are compared as text and columns 8–9 as flags. The
                             ' password is stored exactly as typed, pw134.
                             Dim 列 = 查表("SELECT 密碼, 姓名, 部門, 處別, 課別, 組別, 職稱, 級別, CC02, CC43 FROM 使用者權限管理表 WHERE 帳號 = N't134'").Rows(0)
                             Assert.Equal({"pw134", "T134新人", "7.測試部", "71測試處", "711測試課", "7111測試組", "系統管理員", "00"},
                                          Enumerable.Range(0, 8).Select(Function(i) 列(i).ToString))
                             Assert.True(CBool(列(8)))
                             Assert.False(CBool(列(9)))
                             Assert.Contains("t134", f.清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("帳號").Value.ToString))
                             ' search by the unit chosen
                             f.部門_cb.SelectedIndex = f.部門_cb.FindStringExact("7.測試部")
                             ' The lower units are cleared so the search filters on the department
                             ' alone, which returns both users. Sorting makes the check
                             ' independent of row order.
                             f.處別_cb.Text = "" : f.課別_cb.Text = "" : f.組別_cb.Text = ""
                             f.查詢_bt.PerformClick()
                             Assert.Equal({"t134", "t134dept"}, f.清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("帳號").Value.ToString).OrderBy(Function(x) x))
                             ' export of the visible columns to Excel (the stand-in writes the shown sheet as text)
                             Dim 起 = DateTime.Now.AddSeconds(-1)
                             f.導出_bt.PerformClick()
                             Dim 表檔 = New DirectoryInfo(Path.Combine(Path.GetTempPath(), "Excel")).GetFiles("*.tsv").Where(Function(x) x.LastWriteTime >= 起).OrderBy(Function(x) x.LastWriteTime).Last()
                             Dim 內容 = File.ReadAllText(表檔.FullName)
                             ' The sheet must start with the 帳號 header and contain the name but
                             ' not the password.
                             Assert.StartsWith("帳號", 內容)
                             Assert.Contains("T134新人", 內容)
                             Assert.DoesNotContain("pw134", 內容)
                         Finally
                             f.Close() : 處理訊息(100)
                         End Try
                         ' Signs in as the new user to check the permissions just saved.
                         LoginTests.登出()
                         Try
                             Assert.Null(LoginTests.登入為("t134", "pw134"))
                             處理訊息()
                             Assert.Equal("T134新人", 全域變數.gUserName)
                             ' With the boxes set as above, user management is available to t134
                             ' and the other two administration menus are not.
                             Assert.True(測試環境.主視窗.系統使用者管理_tsm.Available)
                             Assert.False(測試環境.主視窗.系統通用變數管理_tsm.Available)
                             Assert.False(測試環境.主視窗.系統權限預設表_tsm.Available)
                         Finally
                             LoginTests.登出()
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 系統使用者管理_必填_重複帳號_修改_權限_預設權限_刪除()
        新增使用者("t135", "T135人員", "", "", "", "", "", "05")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.系統使用者管理_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.系統使用者管理
                         Try
                             ' required fields, then an account that exists
                             f.新增_bt.PerformClick()
                             ' With only the account filled, the required-field message appears.
                             ' After the password and name are added, the duplicate check refuses
                             ' t135, and 380 confirms the stored name is untouched.
                             f.帳號_tb.Text = "t135"
                             Assert.Equal("帳號、密碼、姓名不可空白!!", 取訊息(Sub() f.確認新增_bt.PerformClick()))
                             f.密碼_tb.Text = "x" : f.姓名_tb.Text = "重複"
                             Assert.Equal("帳號已存在!!", 取訊息(Sub() f.確認新增_bt.PerformClick()))
                             Assert.Equal("T135人員", 查值("SELECT 姓名 FROM 使用者權限管理表 WHERE 帳號 = N't135'"))
                             ' search, pick the row, edit its data (an empty password keeps the stored one)
                             f.職稱_cb.SelectedIndex = -1 : f.部門_cb.Text = "" : f.處別_cb.Text = "" : f.課別_cb.Text = "" : f.組別_cb.Text = ""
                             f.姓名_tb.Text = ""
                             f.查詢_bt.PerformClick()
                             ' The row is looked up by 帳號 each time, because the grid can be
                             ' reloaded by searches and button clicks, and a stored index may then
                             ' point to another row.
                             Dim 列 = 找列(f.清單_dgv, f.清單_dgv.Columns("帳號").Index, "t135")
                             點格(f.清單_dgv, 0, 列)
                             Assert.Equal("T135人員", f.姓名_tb.Text)
                             ' The password box stays empty when a row is selected. Saving with it
                             ' empty keeps the stored pw, which is checked at 392.
                             Assert.Equal("", f.密碼_tb.Text)
                             f.姓名_tb.Text = "T135改名"
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.修改_bt.PerformClick()))
                             Assert.Equal("T135改名", 查值("SELECT 姓名 FROM 使用者權限管理表 WHERE 帳號 = N't135'"))
                             Assert.Equal("pw", 查值("SELECT 密碼 FROM 使用者權限管理表 WHERE 帳號 = N't135'"))
                             ' shown passwords
                             f.顯示密碼_bt.PerformClick()
                             列 = 找列(f.清單_dgv, f.清單_dgv.Columns("帳號").Index, "t135")
                             ' Shown passwords are plain text, and hiding them puts the
                             ' ten-asterisk mask back.
                             Assert.Equal("pw", f.清單_dgv("密碼", 列).Value)
                             f.隱藏密碼_bt.PerformClick()
                             列 = 找列(f.清單_dgv, f.清單_dgv.Columns("帳號").Index, "t135")
                             Assert.Equal("**********", f.清單_dgv("密碼", 列).Value)
                             ' the title's default permissions, saved with 修改1_bt
                             點格(f.清單_dgv, 0, 列)
                             ' 指定預設權限_bt loads 系統管理員's defaults into the boxes, including CC128.
                             ' Only 修改1_bt writes them, and 406 reads CC128 back.
                             f.職稱_cb.SelectedIndex = f.職稱_cb.FindStringExact("系統管理員")
                             f.指定預設權限_bt.PerformClick()
                             Assert.True(f.CheckBox128.Checked)
                             Assert.Equal("存檔完成!!", 取訊息(Sub() f.修改1_bt.PerformClick()))
                             Assert.True(CBool(查值("SELECT CC128 FROM 使用者權限管理表 WHERE 帳號 = N't135'")))
                             ' delete
                             列 = 找列(f.清單_dgv, f.清單_dgv.Columns("帳號").Index, "t135")
                             點格(f.清單_dgv, 0, 列)
                             ' After the deletion no row is selected, so a second click gets the
                             ' no-selection message.
                             Assert.Equal("刪除完成!!", 取訊息(Sub() f.刪除_bt.PerformClick()))
                             Assert.Null(查值("SELECT 帳號 FROM 使用者權限管理表 WHERE 帳號 = N't135'"))
                             Assert.Equal("沒有選擇資料!!", 取訊息(Sub() f.刪除_bt.PerformClick()))
                         Finally
                             f.Close() : 處理訊息(100)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 公司組織結構_四種組織圖_選人員見主管()
        新增使用者("t136a", "T136經理", "6.研發部", "61研發處", "611研發課", "6111研發組", "經理", "02")
        新增使用者("t136b", "T136專員", "6.研發部", "61研發處", "611研發課", "6111研發組", "專員", "05")
        UiThread.Run(Sub()
                         Dim 主 = 以管理員登入()
                         主.公司組織結構_tsm.PerformClick()
                         處理訊息()
                         Dim f = 表單.公司組織結構
                         Try
                             ' The root's children are the departments, and exactly one of them is
                             ' 6.研發部. Its children are its people, with the 經理 first.
                             Dim 部 = Assert.Single(f.組織圖_tv.Nodes(0).Nodes.Cast(Of TreeNode), Function(n) n.Text = "6.研發部")
                             Assert.Equal({"T136經理", "T136專員"}, 部.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                             ' The first person node, the 經理, is drawn in red.
                             Assert.Equal(Color.Red, 部.Nodes(0).ForeColor)
                             ' Each of the other three trees holds a node under the root whose
                             ' text starts with 6 and that has children.
                             For Each 樹 In {f.組織圖1_tv, f.組織圖2_tv, f.組織圖3_tv}
                                 Assert.Contains(樹.Nodes(0).Nodes.Cast(Of TreeNode), Function(n) n.Text.StartsWith("6") AndAlso n.Nodes.Count > 0)
                             Next
                             ' Selecting a person fills 人員_tb and 級別_tb and lists supervisors,
                             ' including the 經理 from the same units.
                             f.組織圖_tv.SelectedNode = 部.Nodes(1)
                             Assert.Equal("T136專員", f.人員_tb.Text)
                             Assert.Equal("05", f.級別_tb.Text)
                             Assert.Contains("T136經理", f.主管_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
                             ' Selecting the department node instead clears the person field and
                             ' unbinds 主管_dgv.
                             f.組織圖_tv.SelectedNode = 部
                             Assert.Equal("", f.人員_tb.Text)
                             Assert.Null(f.主管_dgv.DataSource)
                         Finally
                             f.Close() : 處理訊息(100)
                         End Try
                     End Sub)
    End Sub
End Class
