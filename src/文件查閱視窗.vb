''' <summary>
''' Lists the images returned by a picture-database query in a grid and shows the selected one in a
''' picture box, with buttons to rotate or flip it. Set_工程日報圖片1 runs when the form is shown: it
''' binds the grid and loads row 0. Each later cell click loads another row through the shared row
''' index DGVX. 圖片清單讀取1 passes the row's Item value through the shared PA3 and reads the image bytes
''' from the shared dr.
''' </summary>
Public Class 文件查閱視窗

    Private DGVX As Integer
    Private Sub Set_工程日報圖片1()

        Dim ds As New DataSet    '宣告DataSet變數

        圖片清單1_dgv.DataSource = Nothing
        ds.Clear()


        圖片清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單1_dgv.ColumnHeadersHeight = 25
        圖片清單1_dgv.AllowUserToAddRows = False
        圖片清單1_dgv.RowTemplate.Height = 35

        ' Order matters here: da.Fill below uses the shared adapter only after these two calls.
        SQL_連線字串_圖片資料庫()
        SQL_合約清單_簽回存檔_圖片清單()

        da.Fill(ds)
        圖片清單1_dgv.DataSource = ds.Tables(0)

        conn.Close()

        圖片清單1_dgv.Columns(0).ReadOnly = True
        ' Because AllowUserToAddRows is False, Rows.Count counts data rows only. Zero rows clears
        ' the picture instead of reading row 0.
        If 圖片清單1_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取1()
        Else
            圖片1_pb.Image = Nothing
        End If

        ' The cast needs the result set to have an image column named IMG. Zoom fits each
        ' thumbnail into the 35-pixel rows.
        Dim imageColumn As DataGridViewImageColumn = CType(圖片清單1_dgv.Columns("IMG"), DataGridViewImageColumn)
        imageColumn.ImageLayout = DataGridViewImageCellLayout.Zoom

    End Sub
    Private Sub 圖片清單讀取1()

        '建立圖片資料的記憶體資料流物件的串流
        Dim stmP1 As System.IO.MemoryStream    '宣告記憶體資料流物件
        Dim bytP1() As Byte                               '宣告byte

        圖片1_pb.Image = Nothing

        ' PA3 must be set before the read query below runs, because that query looks up this Item
        ' value.
        PA3 = 圖片清單1_dgv.Item("Item", DGVX).Value.ToString()   '選取欄位名稱

        SQL_合約清單_簽回存檔_圖片讀取()

        ' If the reader returns several rows, each one replaces the picture, so the last image is
        ' the one shown.
        While dr.Read
            bytP1 = New Byte() {}
            bytP1 = dr("圖片")                          '若有寈片資料，則取回圖片資料
            stmP1 = New System.IO.MemoryStream(bytP1)               '將圖片byte放入記憶體資料流物件
            Me.圖片1_pb.Image = Image.FromStream(stmP1)             '將記憶體資料流轉成影像，放入圖庫PictureBoxl控制項
        End While
        conn.Close()

        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub 文件查閱視窗_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 文件查閱視窗_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Set_工程日報圖片1()


    End Sub
    Private Sub 圖片清單1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單1_dgv.CellClick
        ' Header clicks give a RowIndex of -1 and are ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        DGVX = e.RowIndex
        圖片清單讀取1()

    End Sub

    ''' <summary>
    ''' RotateFlip changes the Image object in place, so the change lasts until another row is
    ''' loaded. Refresh forces the redraw that an in-place change does not trigger.
    ''' </summary>
    Private Sub 順時鐘90度旋轉_bt_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 逆時鐘90度旋轉_bt_Click(sender As Object, e As EventArgs) Handles 逆時鐘90度旋轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 水平翻轉_bt_Click(sender As Object, e As EventArgs) Handles 水平翻轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Rotating 180 degrees and then flipping on X gives the same result as a vertical flip.
    ''' </summary>
    Private Sub 垂直翻轉_bt_Click(sender As Object, e As EventArgs) Handles 垂直翻轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.Rotate180FlipX)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

End Class
