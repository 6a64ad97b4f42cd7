Imports System.IO
Imports System.Net

Partial Public Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stage names in button-digit order. Stage k (1 to 6) is 階段(k - 1). 圖片框, 圖片清單 and 圖片重讀 use the
    ''' same order, and the chosen name is sent as PA2 to the image queries. For example, stage 2 is
    ''' "合約", which matches the PA2 set in Set_工程日報圖片2.
    ''' </summary>
    Private ReadOnly 階段() As String = {"報價", "合約", "請款", "驗收", "保固", "其他"}

    ''' <summary>
    ''' k is 1-based, so 1 gives 圖片1_pb. A value outside 1 to 6 throws IndexOutOfRangeException.
    ''' </summary>
    Private Function 圖片框(ByVal k As Integer) As PictureBox
        Return {圖片1_pb, 圖片2_pb, 圖片3_pb, 圖片4_pb, 圖片5_pb, 圖片6_pb}(k - 1)
    End Function
    Private Function 圖片清單(ByVal k As Integer) As DataGridView
        Return {圖片清單1_dgv, 圖片清單2_dgv, 圖片清單3_dgv, 圖片清單4_dgv, 圖片清單5_dgv, 圖片清單6_dgv}(k - 1)
    End Function
    ''' <summary>
    ''' Reloads the list and preview for stage k. Any k outside 1 to 6 matches no case and does
    ''' nothing.
    ''' </summary>
    Private Sub 圖片重讀(ByVal k As Integer)
        Select Case k
            Case 1 : Set_工程日報圖片1()
            Case 2 : Set_工程日報圖片2()
            Case 3 : Set_工程日報圖片3()
            Case 4 : Set_工程日報圖片4()
            Case 5 : Set_工程日報圖片5()
            Case 6 : Set_工程日報圖片6()
        End Select
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Each click adds or removes 600 pixels, so two clicks return the grid to its first width. The
    ''' column names are checked with Contains, so a name missing from the query output is skipped
    ''' rather than throwing.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        If 放大 = True Then
            合約_dgv.Size = New Size(合約_dgv.Width - 600, 合約_dgv.Height)
            放大 = False
        Else
            合約_dgv.Size = New Size(合約_dgv.Width + 600, 合約_dgv.Height)
            放大 = True
            合約_dgv.BringToFront()
        End If
        For Each 欄 As String In {"工程名稱_中", "客戶名稱", "工程名稱_英", "報價簽回", "合約簽回", "請款簽回", "執行驗收", "驗收簽回", "開始保固", "保固簽回", "其他文件", "簽回檔圖庫"}
            If 合約_dgv.Columns.Contains(欄) Then 合約_dgv.Columns(欄).Visible = 放大
        Next
        合約_dgv.PerformLayout()
    End Sub

#Region "圖庫資料庫狀態視窗"
    ''' <summary>
    ''' The status query runs only when the panel opens. Closing it runs no query.
    ''' </summary>
    Private Sub 總表編輯_bt_Click(sender As Object, e As EventArgs) Handles 總表編輯_bt.Click
        If Not 視窗2_pl.Visible Then
            Set_合約文件圖庫資料庫狀態()
            視窗2_pl.Visible = True
            視窗2_pl.BringToFront()
        Else
            視窗2_pl.Visible = False
        End If
    End Sub
    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click
        視窗2_pl.Visible = False
    End Sub
    ''' <summary>
    ''' OldX and OldY hold the press point relative to the panel. MouseMove then shifts the panel by
    ''' the cursor's offset from that point. For example, a press at (10, 5) followed by a move to
    ''' (30, 5) moves the panel 20 pixels to the right.
    ''' </summary>
    Private Sub 視窗2_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub
    Private Sub 視窗2_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseMove
        If drag Then
            視窗2_pl.Left = 視窗2_pl.Left + e.X - OldX
            視窗2_pl.Top = 視窗2_pl.Top + e.Y - OldY
        End If
    End Sub
    Private Sub 視窗2_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseUp
        drag = False
    End Sub
#End Region

#Region "簽回階段"
    ''' <summary>
    ''' Makes the six boxes behave like radio buttons. Click fires after the box has toggled, and
    ''' the loop then sets the clicked box to checked again, so clicking a checked box cannot clear
    ''' it.
    ''' </summary>
    Private Sub 簽回階段_ch_Click(sender As Object, e As EventArgs) Handles 報價簽回_ch.Click, 合約簽回_ch.Click, 請款簽回_ch.Click, 驗收簽回_ch.Click, 保固簽回_ch.Click, 其他文件_ch.Click
        For Each C As CheckBox In {報價簽回_ch, 合約簽回_ch, 請款簽回_ch, 驗收簽回_ch, 保固簽回_ch, 其他文件_ch}
            C.Checked = C Is sender
        Next
    End Sub
#End Region

#Region "檔案來源與上傳"
    ''' <summary>
    ''' On Cancel, the path box and the local browser stay as they were.
    ''' </summary>
    Private Sub 讀取資料夾路徑_bt_Click(sender As Object, e As EventArgs) Handles 讀取資料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            檔案路徑_tb.Text = FolderBrowserDialog1.SelectedPath
            本機_wb.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub
    ''' <summary>
    ''' Only file drops are accepted, and they show the copy cursor.
    ''' </summary>
    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' A file dropped here is uploaded to the FTP folder (Target1), where 圖檔入系統_bt picks it up.
    ''' </summary>
    Private Sub 檔案名稱_tb_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' Only the first dropped file is used. The name boxes are filled before the upload, so
        ' they keep the dropped file's name even if the upload fails.
        Dim 檔案() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        If 檔案 Is Nothing OrElse 檔案.Length = 0 Then Exit Sub
        檔案路徑_tb.Text = Path.GetDirectoryName(檔案(0))
        檔案名稱_tb.Text = Path.GetFileNameWithoutExtension(檔案(0))
        副檔名_tb.Text = Path.GetExtension(檔案(0))
        Try
            ' The remote name is a plain concatenation onto Target1, so Target1 must already end
            ' with a folder separator. For example, "a.jpg" is appended directly after it.
            Dim 上傳 As FtpWebRequest = DirectCast(WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text)), FtpWebRequest)
            上傳.Credentials = New NetworkCredential(FTP帳號, FTP密碼)
            上傳.Method = WebRequestMethods.Ftp.UploadFile
            上傳.UseBinary = True
            ' The whole file is read into memory and written in one pass. GetResponse completes
            ' the transfer before the server view is refreshed.
            Dim 內容() As Byte = File.ReadAllBytes(檔案(0))
            Using 串流 As Stream = 上傳.GetRequestStream()
                串流.Write(內容, 0, 內容.Length)
            End Using
            上傳.GetResponse().Close()
            伺服器_wb.Refresh()
        Catch ex As Exception
            ' Any read, connection or login error is shown as a message box, and nothing is
            ' retried.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "圖片處理"
    ''' <summary>
    ''' An empty picture box ignores the click. Otherwise the image is passed to the modal viewer
    ''' through the shared 圖片傳遞.
    ''' </summary>
    Private Sub 圖片_pb_Click(sender As Object, e As EventArgs) Handles 圖片1_pb.Click, 圖片2_pb.Click, 圖片3_pb.Click, 圖片4_pb.Click, 圖片5_pb.Click, 圖片6_pb.Click
        Dim PB As PictureBox = CType(sender, PictureBox)
        If PB.Image Is Nothing Then Exit Sub
        圖片傳遞 = PB.Image
        圖片放大視窗.ShowDialog()
    End Sub

    ''' <summary>
    ''' The 24 rotate/flip buttons: the digit before "_bt" picks the stage (1 報價 … 6 其他); the
    ''' turned picture is saved back over the selected document of that stage.
    ''' </summary>
    Private Sub 圖片翻轉_bt_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉1_bt.Click, 順時鐘90度旋轉2_bt.Click, 順時鐘90度旋轉3_bt.Click, 順時鐘90度旋轉4_bt.Click, 順時鐘90度旋轉5_bt.Click, 順時鐘90度旋轉6_bt.Click,
            逆時鐘90度旋轉1_bt.Click, 逆時鐘90度旋轉2_bt.Click, 逆時鐘90度旋轉3_bt.Click, 逆時鐘90度旋轉4_bt.Click, 逆時鐘90度旋轉5_bt.Click, 逆時鐘90度旋轉6_bt.Click,
            水平翻轉1_bt.Click, 水平翻轉2_bt.Click, 水平翻轉3_bt.Click, 水平翻轉4_bt.Click, 水平翻轉5_bt.Click, 水平翻轉6_bt.Click,
            垂直翻轉1_bt.Click, 垂直翻轉2_bt.Click, 垂直翻轉3_bt.Click, 垂直翻轉4_bt.Click, 垂直翻轉5_bt.Click, 垂直翻轉6_bt.Click
        Dim 名稱 As String = CType(sender, Button).Name
        ' Mid is 1-based, so position Length - 3 is the character just before "_bt". For example,
        ' "水平翻轉3_bt" has length 8, and position 5 is "3", giving stage 3.
        Dim k As Integer = CInt(Mid(名稱, 名稱.Length - 3, 1))
        Dim PB As PictureBox = 圖片框(k)
        Dim 清單 As DataGridView = 圖片清單(k)
        If PB.Image Is Nothing OrElse 清單.CurrentRow Is Nothing Then Exit Sub
        ' The action is chosen by name prefix. Any name that matches none of the three prefixes is
        ' treated as a vertical flip.
        If 名稱.StartsWith("順時鐘") Then
            PB.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        ElseIf 名稱.StartsWith("逆時鐘") Then
            PB.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        ElseIf 名稱.StartsWith("水平") Then
            PB.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        Else
            PB.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
        End If
        ' RotateFlip changes the image in place, and Refresh redraws it. The result is then stored
        ' as PNG, whatever format it had before.
        PB.Refresh()
        Dim 圖檔 As New MemoryStream
        PB.Image.Save(圖檔, Imaging.ImageFormat.Png)
        圖片庫 = 簽回檔圖庫_tb.Text
        SQL_連線字串_圖片資料庫()
        PA1 = 合約編號_tb.Text
        PA2 = 階段(k - 1)
        ' The key comes from the selected row, not from DGVX.
        PA3 = 清單.CurrentRow.Cells("Item").Value.ToString
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片修改(圖檔.ToArray())
        ' The new bytes are also written into the bound row, so the list thumbnail matches the
        ' database without another query.
        CType(清單.CurrentRow.DataBoundItem, DataRowView)("IMG") = 圖檔.ToArray()
    End Sub

    Private Sub 導成圖片_bt_Click(sender As Object, e As EventArgs) Handles 導成圖片_bt.Click
        ' IndexOf returns -1 for text that is not a stage name, so k becomes 0 and the warning
        ' path is taken.
        Dim k As Integer = Array.IndexOf(階段, 階段_tb.Text) + 1
        If k = 0 OrElse 圖片框(k).Image Is Nothing Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇圖片!!")
            Else
                MsgBox("Silakan pilih gambar terlebih dahulu!!")
            End If
            Exit Sub
        End If
        SaveFileDialog1.Filter = "JPEG|*.jpg|PNG|*.png|BMP|*.bmp"
        SaveFileDialog1.FileName = 合約編號_tb.Text & "_" & 階段_tb.Text & "_" & 文件號_tb.Text
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' FilterIndex is 1-based and follows the filter order: 1 is JPEG, 2 is PNG and 3 is BMP.
        Dim 格式 As Imaging.ImageFormat = {Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Bmp}(SaveFileDialog1.FilterIndex - 1)
        圖片框(k).Image.Save(SaveFileDialog1.FileName, 格式)
    End Sub

    Private Sub 刪除圖片_bt_Click(sender As Object, e As EventArgs) Handles 刪除圖片_bt.Click
        Dim k As Integer = Array.IndexOf(階段, 階段_tb.Text) + 1
        If 合約編號_tb.Text = "" Or k = 0 Or 文件號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇圖片!!")
            Else
                MsgBox("Silakan pilih gambar terlebih dahulu!!")
            End If
            Exit Sub
        End If
        ' Nothing is deleted unless the user confirms the contract, stage and document number.
        If MsgBox(合約編號_tb.Text & " " & 階段_tb.Text & " " & 文件號_tb.Text & " ?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        圖片庫 = 簽回檔圖庫_tb.Text
        SQL_連線字串_圖片資料庫()
        PA1 = 合約編號_tb.Text
        PA2 = 階段_tb.Text
        PA3 = 文件號_tb.Text
        ' After the delete, the document number is cleared and stage k is reloaded, so the list
        ' and preview no longer show the removed image.
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片刪除()
        文件號_tb.Text = ""
        圖片重讀(k)
    End Sub
#End Region

End Class
