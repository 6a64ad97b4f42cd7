' Event handlers for a settings form. Each handler copies control values into shared variables
' (PA1, PA2, PA20, PA21, PA and others), calls an SQL_ routine, reads results through the shared
' reader dr, and then calls conn.Close. Picture records are shown by turning the 圖片 column bytes
' into an image. A picture record is saved to the database first, and then the file of the same
' name is deleted from the FTP folder at Target1. Translation is asynchronous: 翻譯_bt starts the
' external routine, and 等待翻譯_tim polls until ch.txt appears, then loads the results into 內容_dgv.
Imports System.IO
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    Private Sub 閒置時間修改_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閒置時間修改_bt.Click
        ' PA1 and PA2 get the old GGHH and FFGG values before the SQL call. GGHH and FFGG are only
        ' updated from the text boxes afterwards. Val reads leading digits, so "15min" gives 15
        ' and "abc" gives 0.
        PA1 = GGHH
        PA2 = FFGG
        SQL_系統閒置時間設定修改()
        conn.Close()
        GGHH = Val(時間1_tb.Text) '欄位的數字
        FFGG = Val(時間2_tb.Text) '欄位的數字
        timeExit = GGHH
        timeExit2 = FFGG
        If 系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If
    End Sub
    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                ' When several files are dropped, only the last path is kept.
                Dim arrayArgs() As String = e.Data.GetData(DataFormats.FileDrop)
                檔案名稱_tb.Text = arrayArgs(arrayArgs.Length - 1)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        ' The loop reduces the full path to its file name. It trims one character at a time,
        ' counting the trimmed characters in DDD, until the text ends in "\". For "C:\a\b.png" it
        ' trims five characters and ends on "C:\a\", so Right(name, 5) gives "b.png". A path with
        ' no "\" trims down to one character, and then both boxes are cleared. Setting CCC to 9999
        ' ends the loop; otherwise it runs at most 10000 times.
        Dim CCC, DDD, CC As Integer
        DDD = 0
        檔案讀取_tb.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then Exit Sub
        CCC = 0
        Do
            CC = Len(檔案讀取_tb.Text)
            If Microsoft.VisualBasic.Right(檔案讀取_tb.Text, 1) <> "\" Then
                CC = CC - 1
                DDD = DDD + 1
                If CC = 0 Then
                    檔案讀取_tb.Text = ""
                    檔案名稱_tb.Text = ""
                    CCC = 9999
                Else
                    檔案讀取_tb.Text = Microsoft.VisualBasic.Left(檔案讀取_tb.Text, CC)
                End If
            Else
                檔案讀取_tb.Text = Microsoft.VisualBasic.Right(檔案名稱_tb.Text, DDD)
                檔案名稱_tb.Text = 檔案讀取_tb.Text
                CCC = 9999
            End If
            CCC = CCC + 1
        Loop Until CCC > 9999
    End Sub
    ''' <summary>
    ''' Each dropped path is appended on its own line after the file name that DragEnter already
    ''' wrote.
    ''' </summary>
    Private Sub 檔案名稱_tb_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        Dim arrayArgs As Array
        Dim memberName As String
        arrayArgs = e.Data.GetData(DataFormats.FileDrop)
        For Each memberName In arrayArgs
            檔案名稱_tb.AppendText(memberName + Environment.NewLine)
        Next
    End Sub

    Private Sub 語言修改_bt_Click(sender As Object, e As EventArgs) Handles 語言修改_bt.Click
        ' Expects rows 0 to 2 to exist with non-empty cells, because ToString on an empty cell
        ' throws. Each row sends column 1 as PA20 and column 0 as PA21 in a separate update call.
        For i As Integer = 0 To 2
            PA20 = 內容_dgv(1, i).Value.ToString()
            PA21 = 內容_dgv(0, i).Value.ToString()
            SQL_系統語言控制_內容修改()
        Next
        conn.Close()
        If 系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If
    End Sub

    Private Sub 讀取料夾路徑_bt_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            本機資料夾_wb.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub Update_bt_Click(sender As Object, e As EventArgs) Handles Update_bt.Click
        ' An empty 控件_tb cancels the update. After the update, the six Set_ calls reload the
        ' interface, control and content views.
        If 控件_tb.Text = "" Then Exit Sub
        SQL_系統語言控制_修改()
        Set_介面()
        Set_介面1()
        Set_控件()
        Set_控件1()
        Set_內容()
        Set_內容1()
        conn.Close()
    End Sub
    ''' <summary>
    ''' Every row read replaces the picture, so the last row is the one shown. With no rows, the
    ''' picture stays empty. The MemoryStream is not closed, because Image.FromStream needs its
    ''' stream to stay open for as long as the image is used.
    ''' </summary>
    Private Sub 圖片載入1()
        Dim picBuff() As Byte
        Dim memStream As MemoryStream

        介面_pb.Image = Nothing
        SQL_系統通用變數管理_圖片載入()
        Do While dr.Read
            Dim 公式2(-1) As Byte
            picBuff = dr("圖片")
            memStream = New MemoryStream(picBuff)
            介面_pb.Image = Image.FromStream(memStream)
        Loop
        conn.Close()
        介面_pb.SizeMode = PictureBoxSizeMode.Zoom '自動符合視窗
    End Sub
    ''' <summary>
    ''' If a picture record already exists, 對話框(4) is shown and nothing is added. Otherwise the text
    ''' boxes are checked in order (介面_tb, then 檔案名稱_tb), the record is inserted, and then the FTP
    ''' file is deleted. If the FTP delete fails, GetResponse throws after the database insert has
    ''' already been done.
    ''' </summary>
    Private Sub 圖檔入系統_bt_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles 圖檔入系統_bt.Click
        SQL_系統通用變數管理_圖片載入()
        If dr.Read = True Then
            MsgBox(對話框(4))
        Else
            conn.Close()
            If 介面_tb.Text = "" Then
                MsgBox(對話框(0))
            Else
                If 檔案名稱_tb.Text = "" Then
                    MsgBox(對話框(1))
                Else
                    SQL_系統通用變數管理_圖片新增()
                    conn.Close()
                    Dim request As System.Net.FtpWebRequest = System.Net.WebRequest.Create(New System.Uri(Target1 + 檔案名稱_tb.Text))
                    Dim response As System.Net.FtpWebResponse
                    Dim credential As New System.Net.NetworkCredential(FTP帳號, FTP密碼)
                    request.Credentials = credential
                    request.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                    request.UseBinary = True
                    response = CType(request.GetResponse, System.Net.FtpWebResponse)
                    response.Close()
                    FTP資料夾_wb.Refresh()
                    檔案名稱_tb.Text = ""
                    圖片載入1()
                End If
            End If
        End If
        conn.Close()
    End Sub
    ''' <summary>
    ''' Same flow as the insert handler, but with no check for an existing record, and 對話框(3)
    ''' confirms before the picture is reloaded.
    ''' </summary>
    Private Sub 圖檔修改_bt_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles 圖檔修改_bt.Click
        If 介面_tb.Text = "" Then
            MsgBox(對話框(2))
        Else
            If 檔案名稱_tb.Text = "" Then
                MsgBox(對話框(1))
            Else
                SQL_系統通用變數管理_圖片修改()
                conn.Close()
                Dim request As System.Net.FtpWebRequest = System.Net.WebRequest.Create(New System.Uri(Target1 + 檔案名稱_tb.Text))
                Dim response As System.Net.FtpWebResponse
                Dim credential As New System.Net.NetworkCredential(FTP帳號, FTP密碼)
                request.Credentials = credential
                request.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                request.UseBinary = True
                response = CType(request.GetResponse, System.Net.FtpWebResponse)
                response.Close()
                FTP資料夾_wb.Refresh()
                檔案名稱_tb.Text = ""
                MsgBox(對話框(3))
                圖片載入1()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The SQL update runs first, and the in-memory settings are then refreshed from the controls
    ''' so the rest of the program uses the new values.
    ''' </summary>
    Private Sub 修改_bt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 修改_bt.Click
        SQL_系統預測值修改()
        密碼時限 = 密碼重設天數_tb.Text
        行政採購簽核級別基數 = NUP_1.Value
        建築採購簽核級別基數 = NUP_2.Value
        比例1 = NUP_3.Value
        比例2 = NUP_4.Value
        比例3 = NUP_5.Value
        分母 = MAX_nud.Value
        If 系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If
    End Sub

    Private Sub 特別功能_bt_Click_2(sender As Object, e As EventArgs) Handles 特別功能_bt.Click
        特別功能.ShowDialog()
    End Sub

    Private Sub NUP_2_ValueChanged(sender As Object, e As EventArgs) Handles NUP_2.ValueChanged
        建築簽核_tb.Text = NUP_2.Value
    End Sub

    Private Sub NUP_1_ValueChanged(sender As Object, e As EventArgs) Handles NUP_1.ValueChanged
        行政簽核_tb.Text = NUP_1.Value
    End Sub

    ''' <summary>
    ''' 分母 and 工程圖庫限制 both take MAX_nud. PerformClick then runs 修改_bt_Click, which saves again and
    ''' shows its own message.
    ''' </summary>
    Private Sub 重新讀取_bt_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        分母 = MAX_nud.Value
        工程圖庫限制 = MAX_nud.Value
        Set_伺服器狀態()
        修改_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Upsert: when the query returns a row, the record is updated; otherwise a new one is
    ''' inserted. The status is reloaded afterwards.
    ''' </summary>
    Private Sub 圖片資料庫管理修改_bt_Click(sender As Object, e As EventArgs) Handles 圖片資料庫管理修改_bt.Click
        SQL_工程圖片資料庫管理查詢1()
        If dr.Read = True Then
            SQL_工程圖片資料庫管理查詢修改()
        Else
            SQL_工程圖片資料庫管理查詢新增()
        End If
        Set_工程圖片資料庫狀態()
        If 系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If
    End Sub

    ''' <summary>
    ''' Same upsert pattern as the picture database settings, applied to the document database
    ''' settings.
    ''' </summary>
    Private Sub 文件資料庫管理修改_bt_Click(sender As Object, e As EventArgs) Handles 文件資料庫管理修改_bt.Click
        SQL_工程文件資料庫管理查詢1()
        If dr.Read = True Then
            SQL_工程文件資料庫管理查詢修改()
        Else
            SQL_工程文件資料庫管理查詢新增()
        End If
        Set_工程文件資料庫狀態()
        If 系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If
    End Sub

    Private Sub 翻譯_bt_Click(sender As Object, e As EventArgs) Handles 翻譯_bt.Click
        If 內容設定_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有資料!!")
            Else
                MsgBox("Tidak ada Informasi!!")
            End If
            Exit Sub
        End If
        翻譯 = Replace(內容設定_tb.Text, vbCrLf, " ") '「VbCrLf」會換行，用空白取代
        ' Only starts the translation. The results are picked up later by 等待翻譯_tim.
        GOOGLE翻譯.MyModule2.執行翻譯()
        等待翻譯_tim.Enabled = True
    End Sub

    ''' <summary>
    ''' Looks for ch.txt in the current directory first, then in the startup folder. While neither
    ''' exists, the timer keeps ticking. The timer is switched off before reading so a later tick
    ''' does not read the files again. The first lines of ch.txt, in.txt and en.txt go into column 1
    ''' of rows 0, 1 and 2, which is the column 語言修改_bt saves as PA20.
    ''' </summary>
    Private Sub 等待翻譯_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯_tim.Tick
        Dim PS, PS1 As String
        PS = System.Windows.Forms.Application.StartupPath
        If File.Exists("ch.txt") Then
            等待翻譯_tim.Enabled = False
            Dim sr As System.IO.StreamReader '建立StreamReader物件
            sr = My.Computer.FileSystem.OpenTextFileReader("ch.txt")
            PS1 = sr.ReadLine '讀入txt中資料
            內容_dgv(1, 0).Value = PS1
            sr.Close() '關閉StreamReader物件
            sr = My.Computer.FileSystem.OpenTextFileReader("in.txt")
            PS1 = sr.ReadLine '讀入txt中資料
            內容_dgv(1, 1).Value = PS1
            sr.Close() '關閉StreamReader物件
            sr = My.Computer.FileSystem.OpenTextFileReader("en.txt")
            PS1 = sr.ReadLine '讀入txt中資料
            內容_dgv(1, 2).Value = PS1
            sr.Close() '關閉StreamReader物件
            If 系統語言 = "繁體中文" Then
                MsgBox("翻譯完成!!")
            Else
                MsgBox("Terjemahan Selesai!!")
            End If
        ElseIf File.Exists(PS + "\ch.txt") Then
            等待翻譯_tim.Enabled = False
            Dim sr As System.IO.StreamReader '建立StreamReader物件
            sr = My.Computer.FileSystem.OpenTextFileReader(PS + "\ch.txt")
            PS1 = sr.ReadLine '讀入txt中資料
            內容_dgv(1, 0).Value = PS1
            sr.Close() '關閉StreamReader物件
            sr = My.Computer.FileSystem.OpenTextFileReader(PS + "\in.txt")
            PS1 = sr.ReadLine '讀入txt中資料
            內容_dgv(1, 1).Value = PS1
            sr.Close() '關閉StreamReader物件
            sr = My.Computer.FileSystem.OpenTextFileReader(PS + "\en.txt")
            PS1 = sr.ReadLine '讀入txt中資料
            內容_dgv(1, 2).Value = PS1
            sr.Close() '關閉StreamReader物件
            If 系統語言 = "繁體中文" Then
                MsgBox("翻譯完成!!")
            Else
                MsgBox("Terjemahan Selesai!!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only a "still in development" message.
    ''' </summary>
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 系統語言 = "繁體中文" Then
            MsgBox("開發中!!")
        Else
            MsgBox("Dalam pengembangan!!")
        End If
    End Sub

    ''' <summary>
    ''' Shows only a "still in development" message.
    ''' </summary>
    Private Sub 圖檔刪除_bt_Click(sender As Object, e As EventArgs) Handles 圖檔刪除_bt.Click
        If 系統語言 = "繁體中文" Then
            MsgBox("開發中!!")
        Else
            MsgBox("Dalam pengembangan!!")
        End If
    End Sub

    ''' <summary>
    ''' Runs the log truncation once for each row, using column 0 as PA. Afterwards it reloads
    ''' through 重新讀取_bt, which also reruns 修改_bt.
    ''' </summary>
    Private Sub LOG檔截斷3_bt_Click(sender As Object, e As EventArgs) Handles LOG檔截斷3_bt.Click
        For i As Integer = 0 To 資料庫清單1_dgv.Rows.Count - 1
            PA = 資料庫清單1_dgv(0, i).Value.ToString()
            SQL_主資料庫LOG檔案截斷()
        Next
        重新讀取_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Reloads the same six views as Update_bt, with no database update and no conn.Close call.
    ''' </summary>
    Private Sub 重新整理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_介面()
        Set_介面1()
        Set_控件()
        Set_控件1()
        Set_內容()
        Set_內容1()
    End Sub
End Class
