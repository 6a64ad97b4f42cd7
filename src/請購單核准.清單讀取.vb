Imports System.Data.SqlClient

Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One DataSet is kept for the life of the form and reused by Set_語言, so its rows must be
    ''' cleared before each fill. The ReadOnly modifier only fixes the reference, not the contents.
    ''' </summary>
    Private ReadOnly ds8 As New DataSet

    Friend WithEvents 作廢清單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 未核准_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 申請日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents 請購單作廢_bt As System.Windows.Forms.Button
    Friend WithEvents 請購單核准_bt As System.Windows.Forms.Button
    Friend WithEvents 申請人_tb As System.Windows.Forms.TextBox
    Friend WithEvents 請購單號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 指定倉庫_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 語言_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 已核准_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 系統語言_cb As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Loads the detail lines into 請購明細1_dgv, then rewrites each line's 表頭(13) cell as one spec
    ''' text. The text is that cell followed by the non-empty A2 to A8 cells, joined with "、". When
    ''' 詳細資料2_ch is checked, each part is prefixed with its label from AAA1 to AAA8. For example,
    ''' with labels L1 and L2 and values 100 and 20, checked gives "L1=100、L2=20" and unchecked
    ''' gives "100、20".
    ''' </summary>
    Private Sub Set_請購單清單1()
        Dim dtable As New DataSet
        請購明細1_dgv.DataSource = Nothing
        dtable.Clear()
        請購明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購明細1_dgv.ColumnHeadersHeight = 25
        請購明細1_dgv.AllowUserToAddRows = False
        請購明細1_dgv.RowTemplate.Height = 35

        ' da.Fill reads whatever the shared adapter holds, so this call has to leave da set up for
        ' the detail query.
        SQL_請採購系統管理.SQL_建築物料請購單核准_請購單清單()
        da.Fill(dtable)
        請購明細1_dgv.DataSource = dtable.Tables(0)
        ' The shared connection is closed after each fill so the next SQL_ call can open it again.
        conn.Close()

        ' Column 20 is the picture column. In low-speed mode it is hidden only when the grid has
        ' exactly 21 columns, so a result of any other width is left as it is.
        If 低網速模式 = False Then
            請購明細1_dgv.Columns(20).FillWeight = 80
            請購明細1_dgv.Columns(20).Visible = True

            ' A byte-array column is generated as a DataGridViewImageColumn. This conversion
            ' throws if 圖檔 comes back as any other column type.
            Dim img21 As DataGridViewImageColumn = 請購明細1_dgv.Columns("圖檔")
            img21.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 請購明細1_dgv.Columns.Count = 21 Then
                請購明細1_dgv.Columns(20).Visible = False
            End If
        End If

        ' The labels are reset first. If the first row's header lookup returns nothing, its parts
        ' are prefixed with empty labels, for example "=100".
        AAA1 = ""
        AAA2 = ""
        AAA3 = ""
        AAA4 = ""
        AAA5 = ""
        AAA6 = ""
        AAA7 = ""
        AAA8 = ""

        ' AllowUserToAddRows is False, so Rows.Count counts only data rows and the loop never
        ' reaches an empty new row.
        For ii = 0 To 請購明細1_dgv.Rows.Count - 1
            If ii = 0 Then
                ' PA3 and PA20 are the inputs of SQL_規格庫抬頭讀取_列印用: this row's header key and the
                ' chosen language.
                PA3 = 請購明細1_dgv.Rows(ii).Cells("規格庫抬頭指定").Value
                PA20 = 系統語言_cb.Text

                SQL_規格庫抬頭讀取_列印用()

                ' Only the first returned row is read. With no row, the labels keep their previous
                ' values.
                If dr.Read Then
                    AAA1 = dr("A1")
                    AAA2 = dr("A2")
                    AAA3 = dr("A3")
                    AAA4 = dr("A4")
                    AAA5 = dr("A5")
                    AAA6 = dr("A6")
                    AAA7 = dr("A7")
                    AAA8 = dr("A8")
                End If
                conn.Close()
            Else
                ' A new lookup runs only when the key differs from the previous row's key.
                ' Adjacent rows with the same key share one query, while a key that returns after
                ' a different one is looked up again.
                If 請購明細1_dgv.Rows(ii).Cells("規格庫抬頭指定").Value.ToString <> 請購明細1_dgv.Rows(ii - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = 請購明細1_dgv.Rows(ii).Cells("規格庫抬頭指定").Value
                    PA20 = 系統語言_cb.Text

                    SQL_規格庫抬頭讀取_列印用()

                    If dr.Read Then
                        AAA1 = dr("A1")
                        AAA2 = dr("A2")
                        AAA3 = dr("A3")
                        AAA4 = dr("A4")
                        AAA5 = dr("A5")
                        AAA6 = dr("A6")
                        AAA7 = dr("A7")
                        AAA8 = dr("A8")
                    End If
                    conn.Close()
                End If
            End If

            物料規格 = ""

            ' Both branches give the same order and separators and differ only in the "label="
            ' prefix.
            If 詳細資料2_ch.Checked Then

                ' 表頭(13) is a translated header used as a column name, so the grid must have a
                ' column with that exact text.
                If 請購明細1_dgv.Rows(ii).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim S32 As String = AAA1 & "=" & 請購明細1_dgv.Rows(ii).Cells(表頭(13)).Value.ToString
                    物料規格 = S32
                End If

                ' The first non-empty part becomes the whole text. Every later part is appended
                ' after "、", so the text never starts with a separator.
                If 請購明細1_dgv.Rows(ii).Cells("A2").Value.ToString <> "" Then
                    Dim S33 As String = AAA2 & "=" & 請購明細1_dgv.Rows(ii).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = S33
                    Else
                        物料規格 = 物料規格 & "、" & S33
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A3").Value.ToString <> "" Then
                    Dim S34 As String = AAA3 & "=" & 請購明細1_dgv.Rows(ii).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = S34
                    Else
                        物料規格 = 物料規格 & "、" & S34
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A4").Value.ToString <> "" Then
                    Dim S35 As String = AAA4 & "=" & 請購明細1_dgv.Rows(ii).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = S35
                    Else
                        物料規格 = 物料規格 & "、" & S35
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A5").Value.ToString <> "" Then
                    Dim S36 As String = AAA5 & "=" & 請購明細1_dgv.Rows(ii).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = S36
                    Else
                        物料規格 = 物料規格 & "、" & S36
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A6").Value.ToString <> "" Then
                    Dim S37 As String = AAA6 & "=" & 請購明細1_dgv.Rows(ii).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = S37
                    Else
                        物料規格 = 物料規格 & "、" & S37
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A7").Value.ToString <> "" Then
                    Dim S38 As String = AAA7 & "=" & 請購明細1_dgv.Rows(ii).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = S38
                    Else
                        物料規格 = 物料規格 & "、" & S38
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A8").Value.ToString <> "" Then
                    Dim S39 As String = AAA8 & "=" & 請購明細1_dgv.Rows(ii).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = S39
                    Else
                        物料規格 = 物料規格 & "、" & S39
                    End If
                End If
            Else

                ' Same build without labels. When every part is empty, the cell ends up as an
                ' empty string.
                If 請購明細1_dgv.Rows(ii).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim SS2 As String = 請購明細1_dgv.Rows(ii).Cells(表頭(13)).Value.ToString
                    物料規格 = SS2
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A2").Value.ToString <> "" Then
                    Dim SS3 As String = 請購明細1_dgv.Rows(ii).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = SS3
                    Else
                        物料規格 = 物料規格 & "、" & SS3
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A3").Value.ToString <> "" Then
                    Dim SS4 As String = 請購明細1_dgv.Rows(ii).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = SS4
                    Else
                        物料規格 = 物料規格 & "、" & SS4
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A4").Value.ToString <> "" Then
                    Dim SS5 As String = 請購明細1_dgv.Rows(ii).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = SS5
                    Else
                        物料規格 = 物料規格 & "、" & SS5
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A5").Value.ToString <> "" Then
                    Dim SS6 As String = 請購明細1_dgv.Rows(ii).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = SS6
                    Else
                        物料規格 = 物料規格 & "、" & SS6
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A6").Value.ToString <> "" Then
                    Dim SS7 As String = 請購明細1_dgv.Rows(ii).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = SS7
                    Else
                        物料規格 = 物料規格 & "、" & SS7
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A7").Value.ToString <> "" Then
                    Dim SS8 As String = 請購明細1_dgv.Rows(ii).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = SS8
                    Else
                        物料規格 = 物料規格 & "、" & SS8
                    End If
                End If

                If 請購明細1_dgv.Rows(ii).Cells("A8").Value.ToString <> "" Then
                    Dim SS9 As String = 請購明細1_dgv.Rows(ii).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = SS9
                    Else
                        物料規格 = 物料規格 & "、" & SS9
                    End If
                End If
            End If

            請購明細1_dgv.Rows(ii).Cells(表頭(13)).Value = 物料規格
        Next
    End Sub

    ''' <summary>
    ''' Binds the pending list and shows only columns 0, 1, 2 and 6, which the click handler copies
    ''' into PA, PA1, PA2 and 合約號_tb. Columns 3 and 5 are hidden here but are still read on click
    ''' for 審核_tb and the required date. The result must have at least 12 columns, or the index
    ''' lookups throw.
    ''' </summary>
    Private Sub Set_清單1()

        Dim dtable As New DataSet
        未核准_dgv.DataSource = Nothing
        dtable.Clear()
        未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未核准_dgv.ColumnHeadersHeight = 40
        未核准_dgv.AllowUserToAddRows = False

        SQL_跨介面共用.SQL_建築物料請購單申請_未核准()
        da.Fill(dtable)
        未核准_dgv.DataSource = dtable.Tables(0)
        conn.Close()
        未核准_dgv.Columns(0).FillWeight = 120
        未核准_dgv.Columns(1).FillWeight = 160
        未核准_dgv.Columns(2).FillWeight = 90
        未核准_dgv.Columns(3).Visible = False
        未核准_dgv.Columns(4).Visible = False
        未核准_dgv.Columns(5).Visible = False
        未核准_dgv.Columns(7).Visible = False
        未核准_dgv.Columns(8).Visible = False
        未核准_dgv.Columns(9).Visible = False
        未核准_dgv.Columns(10).Visible = False
        未核准_dgv.Columns(11).Visible = False
        未核准_dgv.Columns(6).FillWeight = 120
        未核准_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Same layout for the approved list, so the same column positions hold in 已核准_dgv_CellClick.
    ''' </summary>
    Private Sub Set_清單2()
        Dim dtable As New DataSet
        已核准_dgv.DataSource = Nothing
        dtable.Clear()
        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已核准_dgv.ColumnHeadersHeight = 40
        已核准_dgv.AllowUserToAddRows = False

        SQL_請採購系統管理.SQL_建築物料請購單申請_已核准()
        da.Fill(dtable)
        已核准_dgv.DataSource = dtable.Tables(0)
        conn.Close()
        已核准_dgv.Columns(0).FillWeight = 120
        已核准_dgv.Columns(1).FillWeight = 160
        已核准_dgv.Columns(2).FillWeight = 90
        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(6).FillWeight = 120
        已核准_dgv.PerformLayout()
    End Sub


#Region "Set_清單3"
    ''' <summary>
    ''' Same layout for the voided list, read by 作廢清單_dgv_CellClick.
    ''' </summary>
    Private Sub Set_清單3()
        Dim dtable As New DataSet
        作廢清單_dgv.DataSource = Nothing
        dtable.Clear()
        作廢清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        作廢清單_dgv.ColumnHeadersHeight = 40
        作廢清單_dgv.AllowUserToAddRows = False

        SQL_跨介面共用.SQL_建築物料請購單申請_作廢清單()
        da.Fill(dtable)
        作廢清單_dgv.DataSource = dtable.Tables(0)
        conn.Close()
        作廢清單_dgv.Columns(0).FillWeight = 120
        作廢清單_dgv.Columns(1).FillWeight = 160
        作廢清單_dgv.Columns(2).FillWeight = 90
        作廢清單_dgv.Columns(3).Visible = False
        作廢清單_dgv.Columns(4).Visible = False
        作廢清單_dgv.Columns(5).Visible = False
        作廢清單_dgv.Columns(7).Visible = False
        作廢清單_dgv.Columns(8).Visible = False
        作廢清單_dgv.Columns(9).Visible = False
        作廢清單_dgv.Columns(10).Visible = False
        作廢清單_dgv.Columns(11).Visible = False
        作廢清單_dgv.Columns(6).FillWeight = 120
        作廢清單_dgv.PerformLayout()
    End Sub
#End Region


    ''' <summary>
    ''' The click handlers call this before they read 請購明細_dgv, because Set_請購單清單 rebuilds the
    ''' detail grid from the selected request. 零用金選擇 sets the approve and void buttons here.
    ''' 未核准_dgv_CellClick then overrides them by user level.
    ''' </summary>
    Private Sub 作業選擇()
        If 零用金選擇 = True Then
            請購單核准_bt.Enabled = True
            請購單作廢_bt.Enabled = True
        Else
            請購單核准_bt.Enabled = False
            請購單作廢_bt.Enabled = False
        End If
        請購單號_tb.Text = PA
        申請日期_dtp.Value = PA2
        申請人_tb.Text = PA1
        ' PA2 is text assigned to a DateTimePicker, so it must convert to a date or this line
        ' throws.
        Set_請購單清單()
    End Sub

    Private Sub Set_日期格式轉換()
        ' DTP is today's date, a dash, then the time with seconds, while DTP1 is the date alone
        ' with no separators. Both are recomputed from the clock on each call.
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Fills the warehouse dropdown from the shared reader. The list is cleared first so repeated
    ''' calls do not add duplicates.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()

        SQL_跨介面共用.SQL_倉名_下拉清單()

        指定倉庫_cb.Items.Clear()
        ' Every returned warehouse name is added in the order the reader returns it.
        While dr.Read = True
            指定倉庫_cb.Items.Add(dr("倉名"))
        End While

        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads the language table into 語言_dgv. 語言轉換讀取 then scans that grid's 控件 and 內容 columns.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' DataSet.Clear removes rows but keeps the tables. Fill then refills the same Tables(0)
        ' instead of appending a second copy of the rows.
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False

        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
    End Sub


End Class
