' Loads the grids of a contract sign-back filing form: one grid lists image databases with their
' status, one lists contracts filtered by keyword and contract number, and one image grid per
' document stage lists the stored scans and shows one of them in a picture box. Each loader
' follows the same steps: it clears its grid, copies control values into shared fields, calls a
' SQL_ helper, fills a new DataSet, binds the first table, and then closes conn. The per-stage
' loaders choose the image store first. They then set DGVX to 0 and call the matching reader to
' show the first row's image.
Imports System.ComponentModel
Imports System.IO

Partial Public Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 總表編輯_bt As System.Windows.Forms.Button
    Friend WithEvents 導成圖片_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除圖片_bt As System.Windows.Forms.Button
    Friend WithEvents 文件號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 視窗2_pl As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents 圖檔入系統_bt As System.Windows.Forms.Button
    Friend WithEvents 檔案名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 伺服器FTP文件夾_lb As System.Windows.Forms.Label
    Friend WithEvents 伺服器_wb As System.Windows.Forms.WebBrowser
    Friend WithEvents 電腦_lb As System.Windows.Forms.Label
    Friend WithEvents 本機_wb As System.Windows.Forms.WebBrowser
    Friend WithEvents 讀取資料夾路徑_bt As System.Windows.Forms.Button
    Friend WithEvents 日報表編輯_lb As System.Windows.Forms.Label
    Friend WithEvents CanceL2_bt As System.Windows.Forms.Button
    Friend WithEvents 保固簽回_ch As CheckBox
    Friend WithEvents 驗收簽回_ch As CheckBox
    Friend WithEvents 請款簽回_ch As CheckBox
    Friend WithEvents 合約簽回_ch As CheckBox
    Friend WithEvents 報價簽回_ch As CheckBox
    Friend WithEvents 簽回檔圖庫_tb As TextBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents 階段_tb As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents 圖庫清單_dgv As DataGridView
    Friend WithEvents 副檔名_tb As TextBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents 檔案路徑_tb As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label10 As Label
    Friend WithEvents 圖片6_pb As PictureBox
    Friend WithEvents 圖片清單6_dgv As DataGridView
    Friend WithEvents 順時鐘90度旋轉6_bt As Button
    Friend WithEvents 逆時鐘90度旋轉6_bt As Button
    Friend WithEvents 水平翻轉6_bt As Button
    Friend WithEvents 垂直翻轉6_bt As Button
    Friend WithEvents 其他文件_ch As CheckBox

    ''' <summary>
    ''' Binds the image-database status list; 表頭 slots 165 and 166 receive their two headings before
    ''' the query helper is called.
    ''' </summary>
    Private Sub Set_合約文件圖庫資料庫狀態()
        Dim DS As New DataSet '建立內存資料表
        圖庫清單_dgv.DataSource = Nothing '清空來源，BindingSource可以不用
        DS.Clear() '清空資料表內容
        '設定標題顯示格式
        圖庫清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖庫清單_dgv.ColumnHeadersHeight = 25
        圖庫清單_dgv.AllowUserToAddRows = False
        '塞入表頭
        表頭(165) = "資料庫"
        表頭(166) = "狀態"

        SQL_工程文件資料庫管理查詢()
        '數據塞入內存資料表
        da.Fill(DS)
        '數據綁定到控制項
        圖庫清單_dgv.DataSource = DS.Tables(0)
        ' The connection is closed only after DS holds the rows, so the grid keeps working from
        ' memory; the weights that follow give column 0 five times the share of column 1 (100
        ' against 20) when columns fill by weight.
        conn.Close()

        '設定欄位寬度

        圖庫清單_dgv.Columns(0).FillWeight = 100
        圖庫清單_dgv.Columns(1).FillWeight = 20

    End Sub

    ''' <summary>
    ''' Builds the contract list from the keyword box and the contract number combo box, then lets
    ''' 放大 decide whether the detail and sign-back columns are shown.
    ''' </summary>
    Private Sub Set_合約清單()
        Dim DS As New DataSet '建立內存資料表
        合約_dgv.DataSource = Nothing '清空來源，BindingSource可以不用
        DS.Clear() '清空資料表內容
        '設定標題顯示格式
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 40
        合約_dgv.AllowUserToAddRows = False
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        ' The two assignments above must come before this call, because the fill that follows
        ' depends on what it set up.
        SQL_合約清單_簽回存檔()

        '數據塞入內存資料表
        da.Fill(DS)
        '數據綁定到控制項
        合約_dgv.DataSource = DS.Tables(0)
        conn.Close()

        '設定欄位寬度

        合約_dgv.Columns(0).FillWeight = 100
        合約_dgv.Columns("工程名稱_中").FillWeight = 250
        合約_dgv.Columns("報價簽回").FillWeight = 40
        合約_dgv.Columns("合約簽回").FillWeight = 40
        合約_dgv.Columns("請款簽回").FillWeight = 40
        合約_dgv.Columns("執行驗收").FillWeight = 40
        合約_dgv.Columns("驗收簽回").FillWeight = 40
        合約_dgv.Columns("開始保固").FillWeight = 40
        合約_dgv.Columns("其他文件").FillWeight = 40
        合約_dgv.Columns("保固簽回").FillWeight = 40

        合約_dgv.Columns(0).ReadOnly = True '鎖定第一欄
        ' True shows and False hides the same twelve named columns; columns not named here,
        ' including column 0, keep their state, and every name must exist in the result set or the
        ' lookup fails.
        If 放大 = True Then
            合約_dgv.Columns("工程名稱_中").Visible = True
            合約_dgv.Columns("客戶名稱").Visible = True
            合約_dgv.Columns("工程名稱_英").Visible = True
            合約_dgv.Columns("報價簽回").Visible = True
            合約_dgv.Columns("合約簽回").Visible = True
            合約_dgv.Columns("請款簽回").Visible = True
            合約_dgv.Columns("執行驗收").Visible = True
            合約_dgv.Columns("驗收簽回").Visible = True
            合約_dgv.Columns("開始保固").Visible = True
            合約_dgv.Columns("保固簽回").Visible = True
            合約_dgv.Columns("其他文件").Visible = True
            合約_dgv.Columns("簽回檔圖庫").Visible = True


        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
            合約_dgv.Columns("客戶名稱").Visible = False
            合約_dgv.Columns("工程名稱_英").Visible = False
            合約_dgv.Columns("報價簽回").Visible = False
            合約_dgv.Columns("合約簽回").Visible = False
            合約_dgv.Columns("請款簽回").Visible = False
            合約_dgv.Columns("執行驗收").Visible = False
            合約_dgv.Columns("驗收簽回").Visible = False
            合約_dgv.Columns("開始保固").Visible = False
            合約_dgv.Columns("保固簽回").Visible = False
            合約_dgv.Columns("其他文件").Visible = False
            合約_dgv.Columns("簽回檔圖庫").Visible = False
        End If
        合約_dgv.PerformLayout()

    End Sub

    ''' <summary>
    ''' Loads the quotation-stage (報價) image list for the contract in 合約編號_tb and shows its first
    ''' image.
    ''' </summary>
    Private Sub Set_工程日報圖片1()
        Dim DS As New DataSet '到內存建立資料表
        圖片清單1_dgv.DataSource = Nothing '清圖片來源，BindingSource可以不用
        DS.Clear() '到內存清空資料表內容
        '設定標題顯示格式
        圖片清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單1_dgv.ColumnHeadersHeight = 25
        圖片清單1_dgv.AllowUserToAddRows = False
        圖片清單1_dgv.RowTemplate.Height = 列高

        ' Example: with 簽回檔圖庫_tb blank, 圖片庫 becomes the default 圖片資料庫指定; with a library name typed
        ' in, that name is used instead.
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        PA1 = 合約編號_tb.Text
        PA2 = "報價"

        ' The image-database connection is prepared after 圖片庫, PA1 and PA2 are assigned and before
        ' the list query runs.
        SQL_連線字串_圖片資料庫()

        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(DS) '到資料庫先抓資料出來放到內存 DS 資料表中
        圖片清單1_dgv.DataSource = DS.Tables(0) ''內存中圖片來源
        conn.Close()

        圖片清單1_dgv.Columns(0).ReadOnly = True


        ' With AllowUserToAddRows off, Rows.Count equals the fetched row count; at 0 there is no
        ' row for the reader to index, so the picture is cleared instead.
        If 圖片清單1_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取1()
        Else
            圖片1_pb.Image = Nothing
        End If
        ' The result set must contain an IMG column; a byte-array column is generated as an image
        ' column, and Zoom keeps each thumbnail's aspect ratio within the row height 列高.
        Dim imgc As DataGridViewImageColumn = CType(圖片清單1_dgv.Columns("IMG"), DataGridViewImageColumn) '圖片必用元件ImageLayout,lets you set how pictures are to be sized
        imgc.ImageLayout = DataGridViewImageCellLayout.Zoom '圖片必用元件
    End Sub

    ''' <summary>
    ''' Shows the image for row DGVX of 圖片清單1_dgv, recomputing PA1, PA2 and 圖片庫 itself rather than
    ''' relying on values left by another loader.
    ''' </summary>
    Private Sub 圖片清單讀取1()
        '抓對應照片檔
        圖片1_pb.Image = Nothing '清空舊圖
        PA1 = 合約編號_tb.Text
        PA2 = "報價"
        圖片庫 = If(簽回檔圖庫_tb.Text = "", 圖片資料庫指定, 簽回檔圖庫_tb.Text)

        SQL_連線字串_圖片資料庫()
        ' DGVX must be a valid row index; the Item value of that row selects the image to read.
        PA3 = 圖片清單1_dgv.Item("Item", DGVX).Value.ToString
        SQL_合約清單_簽回存檔_圖片讀取()
        '清空圖片資料緩存
        Dim readbuffer(-1) As Byte

        ' Each returned row replaces the previous image, so the last row stays displayed; with no
        ' rows the box stays empty from the reset above.
        While dr.Read()
            readbuffer = CType(dr("圖片"), Byte())
            ' The stream is left open because Image.FromStream needs it for as long as the image
            ' is in use.
            Dim stream As New MemoryStream(readbuffer)
            圖片1_pb.Image = Image.FromStream(stream)
        End While
        conn.Close()

        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Repeats the steps of Set_工程日報圖片1 for the contract stage (合約), filling 圖片清單2_dgv and 圖片2_pb
    ''' through 圖片清單讀取2.
    ''' </summary>
    Private Sub Set_工程日報圖片2()
        Dim DS As New DataSet '到內存建立資料表
        圖片清單2_dgv.DataSource = Nothing '清圖片來源，BindingSource可以不用
        DS.Clear() '到內存清空資料表內容
        '設定標題顯示格式
        圖片清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單2_dgv.ColumnHeadersHeight = 25
        圖片清單2_dgv.AllowUserToAddRows = False
        圖片清單2_dgv.RowTemplate.Height = 列高

        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        PA1 = 合約編號_tb.Text
        PA2 = "合約"

        SQL_連線字串_圖片資料庫()

        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(DS) '到資料庫先抓資料出來放到內存 DS 資料表中
        圖片清單2_dgv.DataSource = DS.Tables(0) ''內存中圖片來源
        conn.Close()

        圖片清單2_dgv.Columns(0).ReadOnly = True


        ' Same empty-list guard as the quotation stage: row 0 is read only when at least one image
        ' row exists.
        If 圖片清單2_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取2()
        Else
            圖片2_pb.Image = Nothing
        End If
        ' As in the quotation grid, the IMG column must be present and generated as an image
        ' column for this cast to succeed.
        Dim imgc As DataGridViewImageColumn = CType(圖片清單2_dgv.Columns("IMG"), DataGridViewImageColumn) '圖片必用元件ImageLayout,lets you set how pictures are to be sized
        imgc.ImageLayout = DataGridViewImageCellLayout.Zoom '圖片必用元件
    End Sub
End Class
