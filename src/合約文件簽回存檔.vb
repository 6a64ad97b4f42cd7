' Stores scanned contract documents as images in a picture database, one list per contract and
' stage (報價, 合約, 請款, 驗收, 保固, 其他), and shows them on a form. Clicking a contract row fills the text
' boxes and reloads every stage list, and clicking a list row shows that row's image in the
' stage's picture box. The loaders pass their inputs to the SQL helpers only through shared
' fields: PA1 is the contract number, PA2 the stage, PA3 the document number, 圖片庫 the picture
' database and DGVX the grid row. Each of these must be set before its helper runs. Uploading
' finds a file already placed on the FTP server, stores it under the next IM number, then deletes
' it from the server.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text

Partial Public Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one 合約 image. The Item value of row DGVX becomes PA3 before the read query runs, so
    ''' DGVX must point at an existing row of 圖片清單2_dgv. Each returned row replaces the picture, so
    ''' if several rows match, the last one stays visible.
    ''' </summary>
    Private Sub 圖片清單讀取2()
        圖片2_pb.Image = Nothing
        PA1 = 合約編號_tb.Text
        PA2 = "合約"
        圖片庫 = If(簽回檔圖庫_tb.Text = "", 圖片資料庫指定, 簽回檔圖庫_tb.Text)
        SQL_連線字串_圖片資料庫()
        PA3 = 圖片清單2_dgv("Item", DGVX).Value.ToString
        SQL_合約清單_簽回存檔_圖片讀取()
        Do While dr.Read
            ' The empty array is replaced at once by the cast bytes. The MemoryStream is not
            ' disposed, and Image.FromStream needs that stream kept open while the image is shown.
            Dim img As Byte() = New Byte(-1) {}
            img = DirectCast(dr("圖片"), Byte())
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(img)
            圖片2_pb.Image = Image.FromStream(ms)
        Loop
        ' The connection stays open until every row has been read.
        conn.Close()
        圖片2_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Rebuilds the 請款 list for the current contract. The query result is bound as table 0. If it
    ''' has rows, DGVX is reset to 0 and the first image is shown; otherwise the picture box is
    ''' cleared. Finally the IMG column is set to zoom its thumbnails.
    ''' </summary>
    Private Sub Set_工程日報圖片3()
        Dim dt As New DataSet
        圖片清單3_dgv.DataSource = Nothing
        dt.Clear()
        圖片清單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單3_dgv.ColumnHeadersHeight = 25
        圖片清單3_dgv.AllowUserToAddRows = False
        圖片清單3_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        PA1 = 合約編號_tb.Text
        PA2 = "請款"
        SQL_連線字串_圖片資料庫()
        SQL_合約清單_簽回存檔_圖片清單()
        ' Fills the DataSet from the list query prepared with PA1 and PA2 just above.
        da.Fill(dt)
        圖片清單3_dgv.DataSource = dt.Tables(0)
        conn.Close()
        圖片清單3_dgv.Columns(0).ReadOnly = True
        If 圖片清單3_dgv.Rows.Count > 0 Then
            ' The image reader takes its row from DGVX, so DGVX is reset before the call. A stale
            ' index from another grid could point past this grid's rows.
            DGVX = 0
            圖片清單讀取3()
        Else
            圖片3_pb.Image = Nothing
        End If
        Dim imgsize As DataGridViewImageColumn = 圖片清單3_dgv.Columns("IMG")
        imgsize.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    Private Sub 圖片清單讀取3()
        圖片3_pb.Image = Nothing
        PA1 = 合約編號_tb.Text
        PA2 = "請款"
        圖片庫 = If(簽回檔圖庫_tb.Text = "", 圖片資料庫指定, 簽回檔圖庫_tb.Text)
        SQL_連線字串_圖片資料庫()
        PA3 = 圖片清單3_dgv("Item", DGVX).Value.ToString
        SQL_合約清單_簽回存檔_圖片讀取()
        Do While dr.Read
            Dim img As Byte() = New Byte(-1) {}
            img = DirectCast(dr("圖片"), Byte())
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(img)
            圖片3_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        圖片3_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Same flow as Set_工程日報圖片3, but for the 驗收 stage with 圖片清單4_dgv and 圖片4_pb.
    ''' </summary>
    Private Sub Set_工程日報圖片4()
        Dim dt As New DataSet
        圖片清單4_dgv.DataSource = Nothing
        dt.Clear()
        圖片清單4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單4_dgv.ColumnHeadersHeight = 25
        圖片清單4_dgv.AllowUserToAddRows = False
        圖片清單4_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        PA1 = 合約編號_tb.Text
        PA2 = "驗收"
        SQL_連線字串_圖片資料庫()
        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(dt)
        圖片清單4_dgv.DataSource = dt.Tables(0)
        conn.Close()
        圖片清單4_dgv.Columns(0).ReadOnly = True
        If 圖片清單4_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取4()
        Else
            圖片4_pb.Image = Nothing
        End If
        Dim imgsize As DataGridViewImageColumn = 圖片清單4_dgv.Columns("IMG")
        imgsize.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Reads the 驗收 image for row DGVX of 圖片清單4_dgv, using the same query and decoding as the other
    ''' readers.
    ''' </summary>
    Private Sub 圖片清單讀取4()
        圖片4_pb.Image = Nothing
        PA1 = 合約編號_tb.Text
        PA2 = "驗收"
        圖片庫 = If(簽回檔圖庫_tb.Text = "", 圖片資料庫指定, 簽回檔圖庫_tb.Text)
        SQL_連線字串_圖片資料庫()
        PA3 = 圖片清單4_dgv("Item", DGVX).Value.ToString
        SQL_合約清單_簽回存檔_圖片讀取()
        Do While dr.Read
            Dim img As Byte() = New Byte(-1) {}
            img = DirectCast(dr("圖片"), Byte())
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(img)
            圖片4_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        圖片4_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Same flow as Set_工程日報圖片3, but for the 保固 stage with 圖片清單5_dgv and 圖片5_pb.
    ''' </summary>
    Private Sub Set_工程日報圖片5()
        Dim dt As New DataSet
        圖片清單5_dgv.DataSource = Nothing
        dt.Clear()
        圖片清單5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單5_dgv.ColumnHeadersHeight = 25
        圖片清單5_dgv.AllowUserToAddRows = False
        圖片清單5_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        PA1 = 合約編號_tb.Text
        PA2 = "保固"
        SQL_連線字串_圖片資料庫()
        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(dt)
        圖片清單5_dgv.DataSource = dt.Tables(0)
        conn.Close()
        圖片清單5_dgv.Columns(0).ReadOnly = True
        If 圖片清單5_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取5()
        Else
            圖片5_pb.Image = Nothing
        End If
        Dim imgsize As DataGridViewImageColumn = 圖片清單5_dgv.Columns("IMG")
        imgsize.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Reads the 保固 image for row DGVX of 圖片清單5_dgv.
    ''' </summary>
    Private Sub 圖片清單讀取5()
        圖片5_pb.Image = Nothing
        PA1 = 合約編號_tb.Text
        PA2 = "保固"
        圖片庫 = If(簽回檔圖庫_tb.Text = "", 圖片資料庫指定, 簽回檔圖庫_tb.Text)
        SQL_連線字串_圖片資料庫()
        PA3 = 圖片清單5_dgv("Item", DGVX).Value.ToString
        SQL_合約清單_簽回存檔_圖片讀取()
        Do While dr.Read
            Dim img As Byte() = New Byte(-1) {}
            img = DirectCast(dr("圖片"), Byte())
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(img)
            圖片5_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        圖片5_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Same flow as Set_工程日報圖片3, but for the 其他 stage with 圖片清單6_dgv and 圖片6_pb.
    ''' </summary>
    Private Sub Set_工程日報圖片6()
        Dim dt As New DataSet
        圖片清單6_dgv.DataSource = Nothing
        dt.Clear()
        圖片清單6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單6_dgv.ColumnHeadersHeight = 25
        圖片清單6_dgv.AllowUserToAddRows = False
        圖片清單6_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        PA1 = 合約編號_tb.Text
        PA2 = "其他"
        SQL_連線字串_圖片資料庫()
        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(dt)
        圖片清單6_dgv.DataSource = dt.Tables(0)
        conn.Close()
        圖片清單6_dgv.Columns(0).ReadOnly = True
        If 圖片清單6_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取6()
        Else
            圖片6_pb.Image = Nothing
        End If
        Dim imgsize As DataGridViewImageColumn = 圖片清單6_dgv.Columns("IMG")
        imgsize.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Reads the 其他 image for row DGVX of 圖片清單6_dgv.
    ''' </summary>
    Private Sub 圖片清單讀取6()
        圖片6_pb.Image = Nothing
        PA1 = 合約編號_tb.Text
        PA2 = "其他"
        圖片庫 = If(簽回檔圖庫_tb.Text = "", 圖片資料庫指定, 簽回檔圖庫_tb.Text)
        SQL_連線字串_圖片資料庫()
        PA3 = 圖片清單6_dgv("Item", DGVX).Value.ToString
        SQL_合約清單_簽回存檔_圖片讀取()
        Do While dr.Read
            Dim img As Byte() = New Byte(-1) {}
            img = DirectCast(dr("圖片"), Byte())
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(img)
            圖片6_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        圖片6_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Refills 合約編號1_cb with an empty first entry followed by each 約號甲方 value from the query.
    ''' Selecting any entry, the empty one included, reloads the contract list.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        Do While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
        Loop
        conn.Close()
    End Sub

    ''' <summary>
    ''' Sets up layout only. 列高 gets its value of 40 here, before Shown triggers any list loading,
    ''' so every later grid uses that row height.
    ''' </summary>
    Private Sub 合約文件簽回存檔_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' HX_VALMELOR_ERP_SYS here refers to the form that owns Timer1 and 字體_NUD, and it becomes
        ' the MDI parent.
        Me.MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        視窗2_pl.Visible = False
        視窗2_pl.BringToFront()
        Panel2.SendToBack()
        合約_dgv.BringToFront()
        合約文件簽回存檔_Size()
        列高 = 40
    End Sub
    ''' <summary>
    ''' 圖片資料庫指定 must be known before any list loads, because every loader falls back to it when a
    ''' contract has no 簽回檔圖庫.
    ''' </summary>
    Private Sub 合約文件簽回存檔_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SQL_文件資料庫查詢()
        If dr.Read Then
            圖片資料庫指定 = dr("工程文件資料庫")
        Else
            If 系統語言 = "繁體中文" Then
                MsgBox("文件伺服器已滿，請聯繫系統管理員!!")
            Else
                MsgBox("Server file penuh, silakan hubungi administrator sistem Anda!!")
            End If
            ' Close does not stop the current method, so Exit Sub keeps the lists and browsers
            ' from loading on a form that is closing.
            Me.Close()
            Exit Sub
        End If

        甲方條件下拉清單讀取()
        Set_合約清單()
        本機_wb.Navigate(My.Computer.FileSystem.SpecialDirectories.Desktop)
        ' Target1 is the FTP folder URL with a trailing slash. Upload and delete append the file
        ' name and extension to it.
        Target1 = Target & AA(2) & "/"
        伺服器_wb.Url = New System.Uri(Target1)
    End Sub
    Private Sub 合約文件簽回存檔_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        合約文件簽回存檔_Size()
    End Sub
    ''' <summary>
    ''' Applies the font size from the parent's 字體_NUD to the contract grid and all six image grids.
    ''' It runs at Load and on every resize.
    ''' </summary>
    Private Sub 合約文件簽回存檔_Size()
        SQL_Module.MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        圖片清單1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        圖片清單2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        圖片清單3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        圖片清單4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        圖片清單5_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        圖片清單6_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub
    ''' <summary>
    ''' Calls 虛擬桌面開啟 once the form has closed.
    ''' </summary>
    Private Sub 合約文件簽回存檔_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub
    ''' <summary>
    ''' Any mouse movement resets the idle counter.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        ' Turning the timer off and on again restarts its interval from zero.
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Header clicks (RowIndex -1) load nothing. Otherwise the text boxes are filled first, because
    ''' every list loader reads 合約編號_tb and 簽回檔圖庫_tb. The 放大 check runs for header clicks too.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            合約編號_tb.Text = 合約_dgv("合約編號", e.RowIndex).Value.ToString
            客戶名稱_tb.Text = 合約_dgv("客戶名稱", e.RowIndex).Value.ToString
            工程名稱_中_tb.Text = 合約_dgv("工程名稱_中", e.RowIndex).Value.ToString
            工程名稱_英_tb.Text = 合約_dgv("工程名稱_英", e.RowIndex).Value.ToString
            簽回檔圖庫_tb.Text = 合約_dgv("簽回檔圖庫", e.RowIndex).Value.ToString
            Set_工程日報圖片1()
            Set_工程日報圖片2()
            Set_工程日報圖片3()
            Set_工程日報圖片4()
            Set_工程日報圖片5()
            Set_工程日報圖片6()
        End If
        If 放大 = True Then
            縮放2_bt.PerformClick()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Sets the stage label and document number, then shows the clicked row's image. DGVX is shared
    ''' with the other grids, so it is set right before the read.
    ''' </summary>
    Private Sub 圖片清單1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單1_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            階段_tb.Text = "報價"
            文件號_tb.Text = 圖片清單1_dgv("Item", e.RowIndex).Value.ToString
            DGVX = e.RowIndex
            圖片清單讀取1()
        End If
    End Sub
    Private Sub 圖片清單2_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單2_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            階段_tb.Text = "合約"
            文件號_tb.Text = 圖片清單2_dgv("Item", e.RowIndex).Value.ToString
            DGVX = e.RowIndex
            圖片清單讀取2()
        End If
    End Sub
    Private Sub 圖片清單3_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單3_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            階段_tb.Text = "請款"
            文件號_tb.Text = 圖片清單3_dgv("Item", e.RowIndex).Value.ToString
            DGVX = e.RowIndex
            圖片清單讀取3()
        End If
    End Sub
    Private Sub 圖片清單4_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單4_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            階段_tb.Text = "驗收"
            文件號_tb.Text = 圖片清單4_dgv("Item", e.RowIndex).Value.ToString
            DGVX = e.RowIndex
            圖片清單讀取4()
        End If
    End Sub
    Private Sub 圖片清單5_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單5_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            階段_tb.Text = "保固"
            文件號_tb.Text = 圖片清單5_dgv("Item", e.RowIndex).Value.ToString
            DGVX = e.RowIndex
            圖片清單讀取5()
        End If
    End Sub
    Private Sub 圖片清單6_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單6_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            階段_tb.Text = "其他"
            文件號_tb.Text = 圖片清單6_dgv("Item", e.RowIndex).Value.ToString
            DGVX = e.RowIndex
            圖片清單讀取6()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the contract list whenever the selection changes, including a change to the empty
    ''' first entry.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        Set_合約清單()
    End Sub
    ''' <summary>
    ''' Files an image already placed in the FTP folder. At least one stage box must be checked. An
    ''' empty name or extension exits without a message.
    ''' </summary>
    Private Sub 圖檔入系統_bt_Click(sender As Object, e As EventArgs) Handles 圖檔入系統_bt.Click
        If 報價簽回_ch.Checked = False And 合約簽回_ch.Checked = False And 請款簽回_ch.Checked = False And 驗收簽回_ch.Checked = False And 保固簽回_ch.Checked = False And 其他文件_ch.Checked = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請選擇簽回文件是哪個階段!!")
            Else
                MsgBox("Silakan pilih tahap file check-in!!")
            End If
            Exit Sub
        End If
        If 檔案名稱_tb.Text = "" Or 副檔名_tb.Text = "" Then
            Exit Sub
        End If
        ' LIST on the full file path returns a text listing. The file is taken as present when its
        ' name appears in that text.
        Dim Target_CHK As FtpWebRequest = Net.FtpWebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text))
        Target_CHK.UseBinary = True
        Target_CHK.Credentials = New NetworkCredential(FTP帳號, FTP密碼)
        Target_CHK.Method = "LIST"
        Target_CHK.KeepAlive = False
        Try
            Dim response As FtpWebResponse = DirectCast(Target_CHK.GetResponse(), System.Net.FtpWebResponse)
            Console.WriteLine(response.StatusCode.ToString + " " + response.StatusDescription)
            ' New Byte(1024) holds 1025 bytes. The stream is read in chunks until Read returns 0,
            ' and each chunk is decoded as UTF-8 and appended.
            Dim buffer As [Byte]() = New Byte(1024) {}
            Dim readBytes As Integer = 0
            readBytes = response.GetResponseStream().Read(buffer, 0, buffer.Length)
            Dim Result As String = String.Empty
            While readBytes > 0
                Result += Encoding.UTF8.GetString(buffer, 0, readBytes)
                readBytes = response.GetResponseStream().Read(buffer, 0, buffer.Length)
            End While
            response.Close()
            ' Only a match found after position 0 of the listing counts as present.
            If Result.LastIndexOf(檔案名稱_tb.Text & 副檔名_tb.Text) > 0 Then
                Dim 副檔名 As String = ""
                ' Gets the extension by reversing the full name and collecting characters up to
                ' the first dot, scanning at most 10 characters. For example, "scan.jpg" reverses
                ' to "gpj.nacs": "g", "gp", "gpj", then the dot ends the scan and "gpj" reverses
                ' back to "jpg".
                Dim 檔名 As String = StrReverse(檔案名稱_tb.Text & 副檔名_tb.Text)
                For i As Integer = 1 To 10
                    If i = 1 Then
                        副檔名 = Strings.Left(檔名, i)
                    Else
                        If Mid(檔名, i, 1) = "." Then
                            副檔名 = StrReverse(副檔名)
                            Exit For
                        Else
                            副檔名 = 副檔名 & Mid(檔名, i, 1)
                        End If
                    End If
                Next
                ' Only all-upper or all-lower forms are accepted, so a name ending in "Jpg" goes
                ' to the delete branch.
                If 副檔名 = "PNG" Or 副檔名 = "png" Or 副檔名 = "GIF" Or 副檔名 = "gif" Or 副檔名 = "BMP" Or 副檔名 = "bmp" Or 副檔名 = "JPG" Or 副檔名 = "jpg" Or 副檔名 = "JPEG" Or 副檔名 = "jpeg" Then
                    PA1 = 合約編號_tb.Text
                    圖片庫 = 圖片資料庫指定
                    ' 簽回檔圖庫_tb takes the current picture database, so the list refresh after
                    ' upload reads from the same place the image was written to.
                    BL1 = True
                    簽回檔圖庫_tb.Text = 圖片庫

                    ' Checked boxes are tested in stage order and the first one wins. PA2 takes
                    ' the stage label and SQL2 a matching label, with 其他文件 for the last stage.
                    If 報價簽回_ch.Checked = True Then
                        PA2 = "報價"
                        SQL2 = "報價簽回"
                    ElseIf 合約簽回_ch.Checked = True Then
                        PA2 = "合約"
                        SQL2 = "合約簽回"
                    ElseIf 請款簽回_ch.Checked = True Then
                        PA2 = "請款"
                        SQL2 = "請款簽回"
                    ElseIf 驗收簽回_ch.Checked = True Then
                        PA2 = "驗收"
                        SQL2 = "驗收簽回"
                    ElseIf 保固簽回_ch.Checked = True Then
                        PA2 = "保固"
                        SQL2 = "保固簽回"
                    ElseIf 其他文件_ch.Checked = True Then
                        PA2 = "其他"
                        SQL2 = "其他文件"
                    End If

                    SQL_連線字串_圖片資料庫()
                    ' Runs with PA1 and PA2 already set, so the latest number found belongs to
                    ' this contract's chosen stage.
                    SQL_合約清單_簽回存檔_最後一筆編號查詢()
                    Dim SN As Integer
                    If dr.Read Then
                        ' The next number comes from the digits after "IM" in the latest 文件號.
                        ' For example, "IM07" gives 7, so the new number is 8.
                        SN = Double.Parse(Mid(dr("文件號").ToString, 3))
                    Else
                        ' With no earlier document, SN stays 0 and the first number becomes IM01.
                        SN = 0
                    End If
                    conn.Close()
                    SN = SN + 1
                    Dim IM As String
                    ' Numbers under 10 get a leading zero, so SN 8 gives "IM08" and SN 12 gives
                    ' "IM12".
                    If SN < 10 Then
                        IM = "IM0" & SN
                    Else
                        If SN > 9 Then
                            IM = "IM" & SN
                        Else

                        End If
                    End If
                    PA3 = IM
                    ' Order matters. The image is inserted first, then FTP方式刪除檔案 deletes the
                    ' server file and clears the name and extension boxes, then the contract is
                    ' marked.
                    SQL_合約清單_簽回存檔_圖片入系統()
                    FTP方式刪除檔案()
                    SQL_合約控制表簽回檔注記()
                    If 系統語言 = "繁體中文" Then
                        MsgBox("上傳完畢!!")
                    Else
                        MsgBox("Unggah selesai!!")
                    End If
                    ' Only the list for the stage just uploaded to is reloaded, followed by the
                    ' contract list.
                    If PA2 = "報價" Then
                        Set_工程日報圖片1()
                    ElseIf PA2 = "合約" Then
                        Set_工程日報圖片2()
                    ElseIf PA2 = "請款" Then
                        Set_工程日報圖片3()
                    ElseIf PA2 = "驗收" Then
                        Set_工程日報圖片4()
                    ElseIf PA2 = "保固" Then
                        Set_工程日報圖片5()
                    ElseIf PA2 = "其他" Then
                        Set_工程日報圖片6()
                    End If
                    Set_合約清單()
                Else
                    ' A file that is not an accepted image is still removed from the FTP folder
                    ' before the warning is shown.
                    FTP方式刪除檔案()
                    If 系統語言 = "繁體中文" Then
                        MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作!!")
                    Else
                        MsgBox("File yang diunggah tidak dalam format gambar yang umum digunakan, file telah dihapus secara otomatis, harap ganti dengan file gambar yang umum digunakan sebelum melanjutkan!!")
                    End If
                End If
            Else
                If 系統語言 = "繁體中文" Then
                    MsgBox("請先確定檔案資料已上傳到FTP!!")
                Else
                    MsgBox("Pastikan file sudah diupload ke FTP terlebih dahulu!!")
                End If
            End If
        Catch ex As Exception
            ' Any failure in the FTP calls, the queries or the refresh ends here and shows only
            ' the exception message.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sends DELE for the file named by Target1 plus the two text boxes. It then refreshes the
    ''' server browser and clears both boxes, so callers must finish using the name before calling
    ''' it.
    ''' </summary>
    Private Sub FTP方式刪除檔案()
        Dim FTP刪除檔案 As FtpWebRequest = DirectCast(System.Net.WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text)), System.Net.FtpWebRequest)
        Dim FTP刪除資訊 As New NetworkCredential(FTP帳號, FTP密碼)
        FTP刪除檔案.Credentials = FTP刪除資訊
        FTP刪除檔案.Method = "DELE"
        FTP刪除檔案.UseBinary = True
        Dim Response As FtpWebResponse = DirectCast(FTP刪除檔案.GetResponse, System.Net.FtpWebResponse)
        Response.Close()
        伺服器_wb.Refresh()
        檔案名稱_tb.Text = ""
        副檔名_tb.Text = ""
    End Sub
End Class
