Imports System.Drawing
Imports System.IO
Imports HX_VALMELOR_ERP_SYS
Imports HX_VALMELOR_ERP_SYS.SQL_Module

''' <summary>
''' Signed-back contract documents (合約文件簽回存檔, 合約文件簽核控制表), the image viewers (文件查閱視窗,
''' 圖片放大視窗) and FTP資料夾管理, with a pyftpdlib FTP server whose folder the SQL stand-in reads.
''' </summary>
<Collection("UI")>
Public Class 文件圖片Tests
    Public Sub New()
        測試環境.啟動()
        啟動FTP()
    End Sub

    ''' <summary>
    ''' This is the form's VB default instance. After 關閉 disposes it, the next read yields a fresh
    ''' form, so each test starts from an unused screen.
    ''' </summary>
    Private Shared ReadOnly Property 簽回 As 合約文件簽回存檔
        Get
            Return Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約文件簽回存檔
        End Get
    End Property

    ''' <summary>Signs in and points the FTP address and folder (read from FTP資料庫管理 at sign-in) at this run's server.</summary>
    Private Shared Function 登入() As Global.HX_VALMELOR_ERP_SYS.HX_VALMELOR_ERP_SYS
        ' Signing in reloads the FTP address and folder from the database. 指向FTP must therefore
        ' run after it, or the program would talk to the stored server instead of this run's
        ' server.
        Dim 主 = 以管理員登入()
        指向FTP()
        Return 主
    End Function

    ''' <summary>
    ''' Invokes a protected or public instance method by name, as the control itself would on a real
    ''' event. GetMethod with DeclaredOnly searches one type only, so the loop climbs from the
    ''' object's own type through its bases until a type declares the method. For a CheckBox this
    ''' finds OnClick on CheckBox itself; for a grid it finds OnCellClick on DataGridView. If no
    ''' type declares it, m stays Nothing and Invoke throws NullReferenceException.
    ''' </summary>
    Private Shared Sub 呼叫(ByVal 物件 As Object, ByVal 方法 As String, ByVal 參數 As EventArgs)
        Dim t = 物件.GetType()
        Dim m As Reflection.MethodInfo = Nothing
        Do While m Is Nothing AndAlso t IsNot Nothing
            m = t.GetMethod(方法, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            t = t.BaseType
        Loop
        ' The argument array holds exactly one EventArgs, matching the single-parameter On…
        ' handlers these tests call.
        m.Invoke(物件, {參數})
    End Sub

    ''' <summary>Like 取訊息, but returns every message box shown, in order.</summary>
    Private Shared Function 取全部訊息(ByVal 動作 As Action) As List(Of String)
        ' 已見 remembers each message box already answered. A box told to close may still be in
        ' OpenForms on the next tick, and HashSet.Add returning False keeps its text from being
        ' recorded twice.
        Dim 訊息 As New List(Of String), 已見 As New HashSet(Of Form)
        ' The timer ticks on the UI thread. It still fires while a modal box runs its own message
        ' loop, which is how it reaches boxes that 動作 is blocked on.
        Dim 計時 As New Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    ' Under Mono, MessageBox.Show opens a form of this type name.
                                    ' The type name is what tells it apart from the program's own
                                    ' screens.
                                    If f.GetType().Name = "MessageBoxForm" AndAlso 已見.Add(f) Then
                                        ' The text comes from Mono's private field through
                                        ' reflection. If that field is missing, the caption
                                        ' (f.Text) is recorded instead.
                                        Dim 欄 = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        訊息.Add(If(欄 Is Nothing, f.Text, CStr(欄.GetValue(f))))
                                        ' Setting DialogResult on a modal form ends its
                                        ' ShowDialog, which returns OK to the program as if the
                                        ' user had pressed the button.
                                        f.DialogResult = DialogResult.OK
                                        ' Only one box is handled per tick. A box the program
                                        ' opens next is caught on a later tick, 50 ms on.
                                        Exit For
                                    End If
                                Next
                            End Sub
        計時.Start()
        ' The timer is stopped even when 動作 throws, so it cannot go on answering boxes that belong
        ' to the next test.
        Try
            動作()
        Finally
            計時.Stop()
        End Try
        ' An empty list means no box appeared. Callers that take element (0) then throw
        ' ArgumentOutOfRangeException.
        Return 訊息
    End Function

    ''' <summary>Closes a screen and lets Mono finish with it before the next test uses the main window.</summary>
    Private Shared Sub 關閉(ByVal 窗 As Form)
        窗.Close()
        處理訊息()
    End Sub

    ''' <summary>
    ''' Raises CellClick for column 0 of the given row without moving the current cell. 選列 sets the
    ''' current cell first for handlers that read it.
    ''' </summary>
    Private Shared Sub 點列(ByVal 表 As DataGridView, ByVal 列 As Integer)
        呼叫(表, "OnCellClick", New DataGridViewCellEventArgs(0, 列))
    End Sub

    ''' <summary>
    ''' Inserts a released contract (報價放行 = 1) with a unique number and returns that number. 欄 and 值
    ''' are pasted as they stand after the fixed column and value lists. Each must therefore start
    ''' with a comma and hold the same count in the same order, e.g. ", 合約停止" with ", 1".
    ''' </summary>
    Private Shared Function 新合約(ByVal 前綴 As String, Optional ByVal 欄 As String = "", Optional ByVal 值 As String = "") As String
        ' Builds the number from the prefix plus the first 8 hex digits of a GUID in upper case.
        ' For example, "SB" with a GUID starting 3f9a0c1d gives "SB3F9A0C1D", so a search by this
        ' number matches one contract only.
        Dim 編號 = 前綴 & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 客戶名稱, 工程名稱_中, 工程名稱_英, 約號甲方, 報價放行{欄}) VALUES (N'{編號}', N'測試客戶', N'測試工程', N'Test project', N'TST', 1{值})")
        Return 編號
    End Function

    ''' <summary>
    ''' Writes a PNG of the given size into the temp folder under 名稱 and returns its full path. That
    ''' name is also the uploaded file's name on the FTP server.
    ''' </summary>
    Private Shared Function 新圖檔(ByVal 名稱 As String, ByVal 寬 As Integer, ByVal 高 As Integer) As String
        Dim 檔 = Path.Combine(Path.GetTempPath(), 名稱)
        Using b As New Bitmap(寬, 高)
            ' A new Bitmap is fully transparent, so the single red pixel in the top-left corner
            ' marks orientation; 紅點 finds it again after a rotation.
            b.SetPixel(0, 0, Color.Red)
            b.Save(檔, Imaging.ImageFormat.Png)
        End Using
        Return 檔
    End Function

    ''' <summary>Opens 合約文件簽回存檔 from the menu and picks the contract as the user does (keyword, 查詢, row click).</summary>
    Private Shared Sub 開啟並選合約(ByVal 編號 As String)
        登入().合約文件簽回存檔_tsm.PerformClick()
        處理訊息()
        簽回.關鍵字搜尋_tb.Text = 編號
        簽回.查詢_bt.PerformClick()
        ' The keyword is the unique contract number, so exactly one row must come back before row
        ' 0 is clicked.
        Assert.Equal(1, 簽回.合約_dgv.Rows.Count)
        點列(簽回.合約_dgv, 0)
        Assert.Equal(編號, 簽回.合約編號_tb.Text)
    End Sub

    ''' <summary>Drops a file on 檔案名稱_tb (upload to FTP) and presses 圖檔入系統_bt; returns the message.</summary>
    Private Shared Function 拖入並入系統(ByVal 檔 As String) As String
        簽回.TabControl1.SelectedTab = 簽回.TabPage2
        ' FileDrop data is an array of paths. Only this one file is passed, as a single-file drag
        ' would.
        Dim 資料 As New DataObject(DataFormats.FileDrop, New String() {檔})
        呼叫(簽回.檔案名稱_tb, "OnDragDrop", New DragEventArgs(資料, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        ' Returns only the first message shown. A drop and import that show none make the (0)
        ' index throw.
        Return 取全部訊息(Sub() 簽回.圖檔入系統_bt.PerformClick())(0)
    End Function

    ''' <summary>
    ''' Walks the contract-stage path end to end: two PNGs are dropped, uploaded and imported. It
    ''' then checks the image rows, the emptied upload folder, the contract flags and the screen.
    ''' </summary>
    <Fact>
    Public Sub 簽回存檔_拖入圖檔上傳FTP後入圖庫並注記()
        UiThread.Run(Sub()
                         Dim 編號 = 新合約("SB")
                         Try
                             開啟並選合約(編號)
                             呼叫(簽回.合約簽回_ch, "OnClick", EventArgs.Empty)
                             Dim 檔 = 新圖檔(編號 & "_a.png", 40, 20)
                             Assert.Equal("上傳完畢!!", 拖入並入系統(檔))
                             ' A second import for the same contract and stage gets the next
                             ' document number, IM02 after IM01.
                             Assert.Equal("上傳完畢!!", 拖入並入系統(新圖檔(編號 & "_b.png", 30, 30)))
                             Dim 圖 = 查表($"SELECT 文件號, 圖片 FROM 合約簽回文件 WHERE 合約編號 = N'{編號}' AND 階段 = N'合約' ORDER BY 文件號", True)
                             Assert.Equal(2, 圖.Rows.Count)
                             Assert.Equal("IM01", 圖.Rows(0)("文件號"))
                             Assert.Equal("IM02", 圖.Rows(1)("文件號"))
                             ' The stored bytes must equal the dropped file byte for byte, so the
                             ' import keeps the PNG exactly as uploaded.
                             Assert.Equal(File.ReadAllBytes(檔), CType(圖.Rows(0)("圖片"), Byte()))
                             ' After import, no file starting with the contract number may remain
                             ' in the server's UPLOAD folder.
                             Assert.Empty(Directory.GetFiles(Path.Combine(FTP根目錄, "UPLOAD"), 編號 & "*"))
                             Dim 合約 = 查表($"SELECT 合約簽回, 報價簽回, 簽回檔圖庫 FROM 合約控制表 WHERE 合約編號 = N'{編號}'")
                             Assert.True(CBool(合約.Rows(0)("合約簽回")))
                             Assert.False(CBool(合約.Rows(0)("報價簽回")))
                             Assert.Equal("MIVETRO-IMAGE-01", 合約.Rows(0)("簽回檔圖庫"))
                             Assert.Equal(2, 簽回.圖片清單2_dgv.Rows.Count)
                             Assert.NotNull(簽回.圖片2_pb.Image)
                             Assert.Equal("MIVETRO-IMAGE-01", 簽回.簽回檔圖庫_tb.Text)
                             簽回.總表編輯_bt.PerformClick()
                             ' 總表編輯_bt opens panel 視窗2_pl, whose catalog list must include the
                             ' catalog now recorded on the contract. CanceL2_bt hides the panel
                             ' again.
                             Assert.True(簽回.視窗2_pl.Visible)
                             Assert.Contains(簽回.圖庫清單_dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("資料庫").Value.ToString = "MIVETRO-IMAGE-01")
                             簽回.CanceL2_bt.PerformClick()
                             Assert.False(簽回.視窗2_pl.Visible)
                         Finally
                             關閉(簽回)
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Covers three refusals that must leave the database untouched: no stage chosen, the uploaded
    ''' file gone from the FTP folder, and a file that is not an image.
    ''' </summary>
    <Fact>
    Public Sub 簽回存檔_未選階段_未上傳_非圖檔被拒()
        UiThread.Run(Sub()
                         Dim 編號 = 新合約("SX")
                         Try
                             開啟並選合約(編號)
                             ' The stage is checked when 圖檔入系統_bt is pressed, which happens after
                             ' the drop.
                             Assert.Equal("請選擇簽回文件是哪個階段!!", 拖入並入系統(新圖檔(編號 & ".png", 10, 10)))
                             呼叫(簽回.報價簽回_ch, "OnClick", EventArgs.Empty)
                             呼叫(簽回.其他文件_ch, "OnClick", EventArgs.Empty)
                             ' The stage boxes act as a single choice: clicking 其他文件 clears 報價簽回.
                             Assert.False(簽回.報價簽回_ch.Checked)
                             Assert.True(簽回.其他文件_ch.Checked)
                             ' Deleting the uploaded file directly in the server's folder makes
                             ' the next import fail at its FTP step.
                             File.Delete(Path.Combine(FTP根目錄, "UPLOAD", 編號 & ".png"))
                             ' 550 is the standard FTP reply for a file that is not available, and
                             ' the message shown carries that code.
                             Assert.Contains("(550)", 取訊息(Sub() 簽回.圖檔入系統_bt.PerformClick()))
                             Dim 文字 = Path.Combine(Path.GetTempPath(), 編號 & ".txt")
                             File.WriteAllText(文字, "not an image")
                             ' A non-image is refused at the drop. Nothing reaches UPLOAD, and the
                             ' file name box is cleared.
                             Assert.StartsWith("上傳文件並非常用圖片格式", 拖入並入系統(文字))
                             Assert.False(File.Exists(Path.Combine(FTP根目錄, "UPLOAD", 編號 & ".txt")))
                             Assert.Equal("", 簽回.檔案名稱_tb.Text)
                             ' With the name box empty, the import button shows no message at all
                             ' (取訊息 gives Nothing).
                             Assert.Null(取訊息(Sub() 簽回.圖檔入系統_bt.PerformClick()))
                             Assert.Equal(0, 查表($"SELECT 文件號 FROM 合約簽回文件 WHERE 合約編號 = N'{編號}'", True).Rows.Count)
                             Assert.False(CBool(查表($"SELECT 其他文件 FROM 合約控制表 WHERE 合約編號 = N'{編號}'").Rows(0)(0)))
                         Finally
                             關閉(簽回)
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Flips every row of 工程文件資料庫管理 that has 是否可用 = 0 to 1, then checks that the menu refuses to
    ''' open the signed-back screen.
    ''' </summary>
    <Fact>
    Public Sub 簽回存檔_文件庫已滿不開啟()
        UiThread.Run(Sub()
                         管理員執行("PROJECT-SYS", "UPDATE 工程文件資料庫管理 SET 工程文件資料庫 = 工程文件資料庫 + N'#滿', 是否可用 = 1 WHERE 是否可用 = 0")
                         ' The rows changed above carry the "#滿" suffix. That suffix lets the
                         ' Finally block find exactly those rows and set them back.
                         Try
                             Dim 主 = 登入()
                             ' The refusal appears on the menu click itself.
                             Assert.Equal("文件伺服器已滿，請聯繫系統管理員!!", 取訊息(Sub() 主.合約文件簽回存檔_tsm.PerformClick()))
                             處理訊息()
                             ' The refused screen must not remain as an MDI child of the main
                             ' window.
                             Assert.DoesNotContain(主.MdiChildren, Function(f) TypeOf f Is 合約文件簽回存檔)
                         Finally
                             管理員執行("PROJECT-SYS", "UPDATE 工程文件資料庫管理 SET 工程文件資料庫 = REPLACE(工程文件資料庫, N'#滿', N''), 是否可用 = 0 WHERE 工程文件資料庫 LIKE N'%#滿'")
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Uploads one 40x20 quote-stage picture and turns it clockwise. It then checks the saved bytes
    ''' and the enlarged view, deletes the picture, and checks the empty state.
    ''' </summary>
    <Fact>
    Public Sub 簽回存檔_旋轉存回_放大_刪除圖片()
        UiThread.Run(Sub()
                         Dim 編號 = 新合約("SR")
                         Try
                             開啟並選合約(編號)
                             呼叫(簽回.報價簽回_ch, "OnClick", EventArgs.Empty)
                             Assert.Equal("上傳完畢!!", 拖入並入系統(新圖檔(編號 & ".png", 40, 20)))
                             簽回.TabControl1.SelectedTab = 簽回.TabPage1
                             點列(簽回.圖片清單1_dgv, 0)
                             Assert.Equal("報價", 簽回.階段_tb.Text)
                             Assert.Equal("IM01", 簽回.文件號_tb.Text)
                             簽回.順時鐘90度旋轉1_bt.PerformClick()
                             ' A rotation is saved at once. The stored picture is read back here:
                             ' 40x20 turned 90 degrees becomes 20x40.
                             Dim 存回 = CType(查表($"SELECT 圖片 FROM 合約簽回文件 WHERE 合約編號 = N'{編號}'", True).Rows(0)(0), Byte())
                             Using 圖 = Image.FromStream(New MemoryStream(存回))
                                 Assert.Equal(New Size(20, 40), 圖.Size)
                             End Using
                             ' 圖片1_pb opens 圖片放大視窗 (modal) with the same picture, which turns there too.
                             Dim 放大尺寸, 轉後尺寸 As Size
                             ' 圖片放大視窗 is shown modally. This timer, ticking inside that window's
                             ' message loop, does the work in it and closes it, so the click below
                             ' returns only after that.
                             Dim 計時 As New Timer With {.Interval = 100}
                             AddHandler 計時.Tick, Sub()
                                                     Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_圖片放大視窗
                                                     ' The tick waits until the window is created and
                                                     ' shown. Reading m_圖片放大視窗 does not itself create the
                                                     ' form.
                                                     If f Is Nothing OrElse Not f.Visible Then Return
                                                     計時.Stop()
                                                     放大尺寸 = f.PictureBox1.Image.Size
                                                     f.逆時鐘90度旋轉_bt.PerformClick()
                                                     轉後尺寸 = f.PictureBox1.Image.Size
                                                     f.Close()
                                                 End Sub
                             計時.Start()
                             呼叫(簽回.圖片1_pb, "OnClick", EventArgs.Empty)
                             ' The enlarged window receives the already rotated 20x40 picture, and
                             ' its own counterclockwise turn restores 40x20.
                             Assert.Equal(New Size(20, 40), 放大尺寸)
                             Assert.Equal(New Size(40, 20), 轉後尺寸)
                             ' Delete asks for confirmation, naming the contract, stage and
                             ' document number. 取訊息 answers OK, so the row is deleted.
                             Assert.Equal(編號 & " 報價 IM01 ?", 取訊息(Sub() 簽回.刪除圖片_bt.PerformClick()))
                             Assert.Equal(0, 查表($"SELECT 文件號 FROM 合約簽回文件 WHERE 合約編號 = N'{編號}'", True).Rows.Count)
                             Assert.Equal(0, 簽回.圖片清單1_dgv.Rows.Count)
                             Assert.Null(簽回.圖片1_pb.Image)
                             ' With no picture selected, delete refuses before asking anything.
                             Assert.Equal("請先選擇圖片!!", 取訊息(Sub() 簽回.刪除圖片_bt.PerformClick()))
                         Finally
                             關閉(簽回)
                         End Try
                     End Sub)
    End Sub

    ''' <summary>A user's click on a row: it becomes the current row, then CellClick runs.</summary>
    Private Shared Sub 選列(ByVal 表 As DataGridView, ByVal 列 As Integer)
        表.CurrentCell = 表.Rows(列).Cells("Item")
        點列(表, 列)
    End Sub

    ''' <summary>
    ''' Reads the stored IM01 picture of one contract and stage from the image catalog and decodes
    ''' it.
    ''' </summary>
    Private Shared Function 存圖(ByVal 編號 As String, ByVal 階段 As String) As Image
        Return Image.FromStream(New MemoryStream(CType(查表($"SELECT 圖片 FROM 合約簽回文件 WHERE 合約編號 = N'{編號}' AND 階段 = N'{階段}' AND 文件號 = N'IM01'", True).Rows(0)(0), Byte())))
    End Function

    ''' <summary>Size and place of the red pixel, e.g. "40x20@0,0".</summary>
    Private Shared Function 紅點(ByVal 圖 As Image) As String
        ' Copies the picture into a Bitmap so that GetPixel works for any Image.
        Dim b = New Bitmap(圖)
        ' Returns the size and the first red pixel found. For the 40x20 test picture turned
        ' clockwise, pixel (x, y) moves to (H-1-y, x) with H = 20. So (0,0) becomes (19,0), giving
        ' "20x40@19,0", and turning it back gives "40x20@0,0".
        For x = 0 To b.Width - 1
            For y = 0 To b.Height - 1
                ' ARGB values are compared because a Color read by GetPixel and the named
                ' Color.Red differ as Color structures even when the colour is the same.
                If b.GetPixel(x, y).ToArgb() = Color.Red.ToArgb() Then Return $"{b.Width}x{b.Height}@{x},{y}"
            Next
        Next
        ' This result is returned when the picture holds no red pixel.
        Return $"{b.Width}x{b.Height}@-"
    End Function

    ''' <summary>
    ''' Covers the zoomed list, the folder picker, one import per stage plus a second for 其他,
    ''' paging, per-stage rotation with saving, the enlarged view, and export to a JPEG file.
    ''' </summary>
    <Fact>
    Public Sub 簽回存檔_選資料夾_六階段翻頁_旋轉存回_放大旋轉_導成圖片()
        UiThread.Run(Sub()
                         Dim 編號 = 新合約("SP")
                         Try
                             開啟並選合約(編號)
                             ' Export with no picture selected is refused.
                             Assert.Equal("請先選擇圖片!!", 取訊息(Sub() 簽回.導成圖片_bt.PerformClick()))
                             ' the zoom widens the list with its status columns; choosing a contract narrows it again
                             Dim 寬 = 簽回.合約_dgv.Width
                             簽回.縮放2_bt.PerformClick()
                             ' The zoom widens the list by exactly 600 pixels and shows hidden
                             ' columns such as 客戶名稱.
                             Assert.Equal(寬 + 600, 簽回.合約_dgv.Width)
                             Assert.True(簽回.合約_dgv.Columns("客戶名稱").Visible)
                             點列(簽回.合約_dgv, 0)
                             ' Clicking a contract restores the earlier width and hides the column
                             ' again.
                             Assert.Equal(寬, 簽回.合約_dgv.Width)
                             Assert.False(簽回.合約_dgv.Columns("客戶名稱").Visible)
                             ' 讀取資料夾路徑_bt: the folder picked in the dialog is shown (its WebBrowser shows nothing under Mono)
                             簽回.TabControl1.SelectedTab = 簽回.TabPage2
                             簽回.FolderBrowserDialog1.SelectedPath = Path.GetTempPath().TrimEnd("/"c)
                             ' FolderBrowserDialog is modal. The tick finds Mono's dialog form
                             ' through the private fields "form" and "okButton" and presses OK,
                             ' which accepts the path set in SelectedPath.
                             Dim 選夾 As New Timer With {.Interval = 100}
                             AddHandler 選夾.Tick, Sub()
                                                     Dim 欄 = Function(名 As String) GetType(FolderBrowserDialog).GetField(名, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(簽回.FolderBrowserDialog1)
                                                     If 欄("form") Is Nothing OrElse Not CType(欄("form"), Form).Visible Then Return
                                                     選夾.Stop()
                                                     CType(欄("okButton"), Button).PerformClick()
                                                 End Sub
                             選夾.Start()
                             簽回.讀取資料夾路徑_bt.PerformClick()
                             選夾.Stop()
                             ' GetTempPath ends with a slash here. The slash is trimmed both when
                             ' setting the path and when comparing it, so the two values match.
                             Assert.Equal(Path.GetTempPath().TrimEnd("/"c), 簽回.檔案路徑_tb.Text)
                             Dim 階段 = {"報價", "合約", "請款", "驗收", "保固", "其他"}
                             Dim 階段框 = {簽回.報價簽回_ch, 簽回.合約簽回_ch, 簽回.請款簽回_ch, 簽回.驗收簽回_ch, 簽回.保固簽回_ch, 簽回.其他文件_ch}
                             ' Checks stage box k and imports one 40x20 picture per stage, so
                             ' every stage list holds an IM01.
                             For k = 1 To 6
                                 呼叫(階段框(k - 1), "OnClick", EventArgs.Empty)
                                 Assert.Equal("上傳完畢!!", 拖入並入系統(新圖檔($"{編號}_{k}.png", 40, 20)))
                             Next
                             ' No box is clicked again, so this 30x30 file goes to the last stage
                             ' chosen, 其他, as its IM02.
                             Assert.Equal("上傳完畢!!", 拖入並入系統(新圖檔(編號 & "_7.png", 30, 30)))
                             簽回.TabControl1.SelectedTab = 簽回.TabPage1
                             ' page through the two 其他 documents
                             Assert.Equal(2, 簽回.圖片清單6_dgv.Rows.Count)
                             選列(簽回.圖片清單6_dgv, 1)
                             ' Row 1 of the 其他 list shows IM02 with its 30x30 picture; going back
                             ' to row 0 shows IM01 at 40x20.
                             Assert.Equal("IM02", 簽回.文件號_tb.Text)
                             Assert.Equal(New Size(30, 30), 簽回.圖片6_pb.Image.Size)
                             選列(簽回.圖片清單6_dgv, 0)
                             Assert.Equal("IM01", 簽回.文件號_tb.Text)
                             Assert.Equal(New Size(40, 20), 簽回.圖片6_pb.Image.Size)
                             ' each stage's picture turned right and back left; every step is saved (the flip buttons are
                             ' left out: libgdiplus does not flip a picture that has been drawn, see README)
                             For k = 1 To 6
                                 ' A copy of k for the lambda below, so the lambda captures this
                                 ' iteration's value rather than the loop variable.
                                 Dim 鍵 = k
                                 ' Looks up stage k's controls by their name pattern, e.g.
                                 ' 順時鐘90度旋轉3_bt and 圖片3_pb for k = 3. The search covers all nested
                                 ' containers.
                                 Dim 按鈕 = Function(名 As String) CType(簽回.Controls.Find($"{名}{鍵}_bt", True)(0), Button)
                                 Dim 框 = CType(簽回.Controls.Find($"圖片{k}_pb", True)(0), PictureBox)
                                 選列(CType(簽回.Controls.Find($"圖片清單{k}_dgv", True)(0), DataGridView), 0)
                                 Assert.Equal(階段(k - 1), 簽回.階段_tb.Text)
                                 ' Each step pairs a button name with the expected red-pixel
                                 ' result. Both the shown picture and the saved copy must match
                                 ' after every step.
                                 For Each 步 In {({"順時鐘90度旋轉", "20x40@19,0"}), ({"逆時鐘90度旋轉", "40x20@0,0"})}
                                     按鈕(步(0)).PerformClick()
                                     Assert.Equal(步(1), 紅點(框.Image))
                                     Assert.Equal(步(1), 紅點(存圖(編號, 階段(k - 1))))
                                 Next
                             Next
                             ' 圖片放大視窗: L90 and R90 on the picture handed over
                             Dim 結果 As New List(Of String)
                             ' Works inside the modal 圖片放大視窗 as before, closing it in Finally so
                             ' that a failing click cannot leave the window open and block the
                             ' test.
                             Dim 計時 As New Timer With {.Interval = 100}
                             AddHandler 計時.Tick, Sub()
                                                     Dim f = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_圖片放大視窗
                                                     If f Is Nothing OrElse Not f.Visible Then Return
                                                     計時.Stop()
                                                     Try
                                                         For Each 鈕 In {f.順時鐘90度旋轉_bt, f.逆時鐘90度旋轉_bt}
                                                             鈕.PerformClick()
                                                             結果.Add(紅點(f.PictureBox1.Image))
                                                         Next
                                                     Finally
                                                         f.Close()
                                                     End Try
                                                 End Sub
                             計時.Start()
                             呼叫(簽回.圖片6_pb, "OnClick", EventArgs.Empty)
                             ' 圖片6_pb shows 其他's IM01 back at 40x20, so clockwise then
                             ' counterclockwise gives these two results.
                             Assert.Equal({"20x40@19,0", "40x20@0,0"}, 結果.ToArray())
                             ' export the chosen picture through the save dialog
                             Dim 匯出 = Path.Combine(Path.GetTempPath(), 編號 & "_匯出.jpg")
                             ' Drives Mono's SaveFileDialog through FileDialog's private fields:
                             ' it types the target path into the file name box and presses the
                             ' save button.
                             Dim 對話 As New Timer With {.Interval = 100}
                             AddHandler 對話.Tick, Sub()
                                                     Dim 欄 = Function(名 As String) GetType(FileDialog).GetField(名, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(簽回.SaveFileDialog1)
                                                     Dim 窗 = CType(欄("form"), Form)
                                                     If 窗 Is Nothing OrElse Not 窗.Visible Then Return
                                                     對話.Stop()
                                                     CType(欄("fileNameComboBox"), ComboBox).Text = 匯出
                                                     CType(欄("openSaveButton"), Button).PerformClick()
                                                 End Sub
                             對話.Start()
                             簽回.導成圖片_bt.PerformClick()
                             對話.Stop()
                             ' The exported file must decode as a JPEG at the picture's 40x20
                             ' size.
                             Using 圖 = Image.FromFile(匯出)
                                 Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, 圖.RawFormat.Guid)
                                 Assert.Equal(New Size(40, 20), 圖.Size)
                             End Using
                         Finally
                             關閉(簽回)
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Stores two quote-stage pictures through 合約文件簽回存檔. It then opens them from 合約報價單 in 文件查閱視窗,
    ''' pages to the second picture, and turns it.
    ''' </summary>
    <Fact>
    Public Sub 文件查閱視窗_簽回存檔的報價文件翻頁並旋轉()
        UiThread.Run(Sub()
                         ' A random six-character part for 約號甲方. The contract number and project
                         ' name are built from it, so the search finds only this contract.
                         Dim 甲 = "Q" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
                         Dim 編號 = "VALMELOR-" & 甲 & " 260101-1"
                         管理員執行("MIVETRO-GPS-ERP-SYS", $"INSERT INTO 合約控制表 (合約編號, 約號甲方, 約號排序, 約號尾序, 客戶名稱, 工程名稱_中, 工程名稱_英, 工程總價, 第一期比例, 第二期比例, 第三期比例, 第四期比例, 第五期比例, 工期, 頁數, 減價, 立約日期, 合約種類, 幣別, 折讓比例, 歸零位數, 稅前歸零, 稅後歸零, 合約停止, 報價簽回, 報價放行) VALUES (N'{編號}', N'{甲}', N'260101', N'1', N'客戶{甲}', N'查閱{甲}', N'View', 1000, 30, 40, 20, 5, 5, N'180', N'16', N'', N'2026/01/01', N'工程合約', N'印尼盾', 0, 0, 0, 0, 0, 0, 1)")
                         ' Taken before the Try, so the same instance is searched in the test and
                         ' closed at the end.
                         Dim 報價 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約報價單
                         Try
                             開啟並選合約(編號)
                             呼叫(簽回.報價簽回_ch, "OnClick", EventArgs.Empty)
                             Assert.Equal("上傳完畢!!", 拖入並入系統(新圖檔(編號 & "_1.png", 40, 20)))
                             Assert.Equal("上傳完畢!!", 拖入並入系統(新圖檔(編號 & "_2.png", 30, 10)))
                             關閉(簽回)
                             ' Opening the quote form from the menu must show no message.
                             Assert.Null(取訊息(Sub() 登入().合約報價單_tsm.PerformClick()))
                             處理訊息()
                             報價.關鍵字搜尋_tb.Text = "查閱" & 甲
                             報價.查詢_bt.PerformClick()
                             報價.合約_dgv.CurrentCell = 報價.合約_dgv.Rows(0).Cells(0)
                             取全部訊息(Sub() 點列(報價.合約_dgv, 0))
                             ' Records three things: "rows:size" for the first picture, the size
                             ' after paging to row 1, and the size after a counterclockwise turn.
                             Dim 看見 As New List(Of String)
                             Dim 計時 As New Timer With {.Interval = 100}
                             AddHandler 計時.Tick, Sub()
                                                     Dim 窗 = Application.OpenForms.OfType(Of 文件查閱視窗)().FirstOrDefault()
                                                     ' The viewer is found in OpenForms. A window whose
                                                     ' list is not yet bound is left for a later tick.
                                                     If 窗 Is Nothing OrElse 窗.圖片清單1_dgv.DataSource Is Nothing Then Return
                                                     計時.Stop()
                                                     Try
                                                         看見.Add(窗.圖片清單1_dgv.Rows.Count & ":" & 窗.圖片1_pb.Image.Size.ToString)
                                                         窗.圖片清單1_dgv.CurrentCell = 窗.圖片清單1_dgv.Rows(1).Cells("Item")
                                                         點列(窗.圖片清單1_dgv, 1)
                                                         看見.Add(窗.圖片1_pb.Image.Size.ToString)
                                                         窗.逆時鐘90度旋轉_bt.PerformClick()
                                                         看見.Add(窗.圖片1_pb.Image.Size.ToString)
                                                     Finally
                                                         窗.Close()
                                                     End Try
                                                 End Sub
                             計時.Start()
                             報價.查閱文件_bt.PerformClick()
                             ' Two rows, with the first picture at 40x20. Paging shows the 30x10
                             ' picture, and turning it gives 10x30.
                             Assert.Equal({"2:" & New Size(40, 20).ToString, New Size(30, 10).ToString, New Size(10, 30).ToString}, 看見.ToArray())
                         Finally
                             ' The m_ fields hold a form only once one was created, so checking
                             ' them avoids creating a new form just to close it.
                             If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_合約文件簽回存檔 IsNot Nothing Then 關閉(簽回)
                             If Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.m_合約報價單 IsNot Nothing Then 關閉(報價)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 簽核控制表_依狀態篩選()
        UiThread.Run(Sub()
                         ' One random prefix shared by the three contracts lets the keyword search
                         ' return only them.
                         Dim 前綴 = "SK" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
                         ' A signed and finished quote with a warranty deadline; its row is
                         ' expected to show 開始保固 as True.
                         Dim 已簽 = 新合約(前綴, ", 報價簽回, 報價完成, 保固期限", ", 1, 1, N'2027-01-01'")
                         Dim 未簽 = 新合約(前綴, ", 報價簽回", ", 0")
                         ' The stopped contract is not in the default list: the search counts 2,
                         ' while 全部資料 later counts 3.
                         Dim 停止 = 新合約(前綴, ", 合約停止", ", 1")
                         Dim 表 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約文件簽核控制表
                         Try
                             登入().合約文件簽核控制表_tsm.PerformClick()
                             處理訊息()
                             表.關鍵字搜尋_tb.Text = 前綴
                             表.查詢_bt.PerformClick()
                             Assert.Equal("2", 表.資料數_tb.Text)
                             Dim 列 = 表.合約_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("合約編號").Value.ToString = 已簽)
                             Assert.Equal(True, 列.Cells("開始保固").Value)
                             Assert.Equal(False, 列.Cells("報價完成").Value)
                             呼叫(表.報價簽回_ch, "OnClick", EventArgs.Empty)
                             ' 報價簽回 leaves only the signed contract. 報價未簽回 then shows the unsigned
                             ' one and clears 報價簽回.
                             Assert.Equal(已簽, 表.合約_dgv.Rows(0).Cells("合約編號").Value)
                             Assert.Equal("1", 表.資料數_tb.Text)
                             呼叫(表.報價未簽回_ch, "OnClick", EventArgs.Empty)
                             Assert.Equal(未簽, 表.合約_dgv.Rows(0).Cells("合約編號").Value)
                             Assert.False(表.報價簽回_ch.Checked)
                             呼叫(表.報價未完成_ch, "OnClick", EventArgs.Empty)
                             ' 報價未完成 puts the stopped contract in the first row.
                             Assert.Equal(停止, 表.合約_dgv.Rows(0).Cells("合約編號").Value)
                             呼叫(表.全部資料_ch, "OnClick", EventArgs.Empty)
                             Assert.Equal("3", 表.資料數_tb.Text)
                         Finally
                             關閉(表)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub 簽核控制表_各簽回篩選與甲方條件()
        UiThread.Run(Sub()
                         ' 甲 is signed at 合約 and 請款, 乙 at 驗收 and 保固, and 丙 at none. The update
                         ' that follows gives all three the prefix as 約號甲方 and unreleases only 丙.
                         Dim 前綴 = "SF" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
                         Dim 甲 = 新合約(前綴, ", 合約簽回, 請款簽回", ", 1, 1")
                         Dim 乙 = 新合約(前綴, ", 驗收簽回, 保固簽回", ", 1, 1")
                         Dim 丙 = 新合約(前綴)
                         管理員執行("MIVETRO-GPS-ERP-SYS", $"UPDATE 合約控制表 SET 約號甲方 = N'{前綴}', 報價放行 = CASE WHEN 合約編號 = N'{丙}' THEN 0 ELSE 1 END WHERE 合約編號 LIKE N'{前綴}%'")
                         Dim 表 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.合約文件簽核控制表
                         ' Maps each listed row to A, B or C and sorts the letters, so rows 乙 then
                         ' 甲 give "A,B". Checks therefore do not depend on grid order; any row
                         ' that is neither 甲 nor 乙 counts as C.
                         Dim 列出 = Function() String.Join(",", 表.合約_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) If(r.Cells("合約編號").Value.ToString = 甲, "A", If(r.Cells("合約編號").Value.ToString = 乙, "B", "C"))).OrderBy(Function(x) x))
                         Try
                             登入().合約文件簽核控制表_tsm.PerformClick()
                             處理訊息()
                             表.合約編號1_cb.SelectedIndex = 表.合約編號1_cb.Items.IndexOf(前綴)
                             ' Choosing the prefix in 合約編號1_cb filters by 約號甲方 and lists all three
                             ' contracts.
                             Assert.Equal("A,B,C", 列出())
                             表.關鍵字搜尋_tb.Text = 前綴
                             ' Each case clicks one filter box and gives the letters it must
                             ' leave. A 未 box lists the contracts lacking that signature.
                             For Each 例 In {({表.報價放行_ch, "A,B"}), ({表.報價未放行_ch, "C"}), ({表.合約簽回_ch, "A"}), ({表.合約未簽回_ch, "B"}),
                                            ({表.請款簽回_ch, "A"}), ({表.請款未簽回_ch, "B"}), ({表.驗收簽回_ch, "B"}), ({表.驗收未簽回_ch, "A"}),
                                            ({表.保固簽回_ch, "B"}), ({表.保固未簽回_ch, "A"}), ({表.報價完成_ch, "A,B,C"})}
                                 呼叫(例(0), "OnClick", EventArgs.Empty)
                                 Assert.True(CType(例(0), CheckBox).Checked)
                                 Assert.Equal(CStr(例(1)), 列出())
                             Next
                             ' 報價放行_ch, the first box clicked, is unchecked by the end, so each
                             ' later filter box replaces the one before.
                             Assert.False(表.報價放行_ch.Checked)
                         Finally
                             關閉(表)
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub FTP資料夾管理_新增修改刪除()
        UiThread.Run(Sub()
                         ' A random folder name, so the add, edit and delete touch only this
                         ' test's row.
                         Dim 名稱 = "F" & Guid.NewGuid().ToString("N").Substring(0, 8)
                         Dim 窗 = Global.HX_VALMELOR_ERP_SYS.My.MyProject.Forms.FTP資料夾管理
                         Try
                             登入().FTP資料夾管理_tsm.PerformClick()
                             處理訊息()
                             ' The UPLOAD folder must already be listed when the screen opens.
                             Assert.Contains(窗.資料夾清單_dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value.ToString = "UPLOAD")
                             窗.資料夾名稱_tb.Text = 名稱 : 窗.指定頁面_tb.Text = "測試頁" : 窗.備註_tb.Text = "備註" : 窗.指定_tb.Text = "90"
                             窗.新增_bt.PerformClick()
                             ' 指定, typed as "90", is stored as the number 90.
                             Assert.Equal(90, 查表($"SELECT 指定 FROM FTP資料夾管理 WHERE 資料夾名稱 = N'{名稱}'").Rows(0)(0))
                             Dim 列 = 窗.資料夾清單_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = 名稱).Index
                             窗.資料夾名稱_tb.Text = "" : 窗.指定頁面_tb.Text = ""
                             點列(窗.資料夾清單_dgv, 列)
                             ' Clicking the row refills the fields cleared just before, which
                             ' shows the values come from the row.
                             Assert.Equal("測試頁", 窗.指定頁面_tb.Text)
                             窗.備註_tb.Text = "改過"
                             窗.修改_bt.PerformClick()
                             Assert.Equal("改過", 查表($"SELECT 備註 FROM FTP資料夾管理 WHERE 資料夾名稱 = N'{名稱}'").Rows(0)(0))
                             ' Delete asks for confirmation. 取訊息 answers OK, and the row leaves
                             ' both the table and the grid.
                             Assert.Equal("確定要刪除該筆資料!!", 取訊息(Sub() 窗.刪除_bt.PerformClick()))
                             Assert.Equal(0, 查表($"SELECT 指定 FROM FTP資料夾管理 WHERE 資料夾名稱 = N'{名稱}'").Rows.Count)
                             Assert.DoesNotContain(窗.資料夾清單_dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value.ToString = 名稱)
                         Finally
                             關閉(窗)
                         End Try
                     End Sub)
    End Sub
End Class
