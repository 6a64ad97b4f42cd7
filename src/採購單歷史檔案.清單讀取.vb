' Loads this form's purchase-order lists from the database into grids, numbers the detail rows and
' builds their specification text, totals the detail amounts with discount and tax, fills the
' supplier drop-down, and applies translated captions. Each query routine is called first and
' leaves its results in the shared objects da, dr and conn, which the method here then reads and
' closes. 語言轉換讀取 fills the 表頭 name table that Set_清單_1 and 總金額計算 use to find columns, so those two
' depend on it having run first. The detailed-spec checkbox 詳細資料2_ch and the flag 低網速模式 change how
' the detail grid is shaped.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Security.Permissions
Imports System.Management

Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

#Region "變數定義"

#End Region


#Region "資料庫 清單讀取"


    ''' <summary>
    ''' Rebinds 明細1_dgv to a fresh detail query, then walks the rows top to bottom, numbering them
    ''' and rewriting the spec column 表頭(13) into one joined string built from that column plus A2
    ''' to A8. Heading labels for the spec parts are fetched per 規格庫抬頭指定 value and kept in AAA1 to
    ''' AAA8 across rows.
    ''' </summary>
    Private Sub Set_清單_1()
        Dim ds As New DataSet
        '-----------------------------------------------------
        明細1_dgv.DataSource = Nothing
        ds.Clear()
        '-----------------------------------------------------
        明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing    '允许更变欄位大小 
        明細1_dgv.ColumnHeadersHeight = 40      '欄位大小
        明細1_dgv.AllowUserToAddRows = False    '不顯示最後一行空行  
        明細1_dgv.RowTemplate.Height = 35

        '-----------------------------------------------------
        Call SQL_請採購系統管理.SQL_建築物料採購單一覽表_明細()


        ' da is prepared by the query call just above; Fill puts its first result in Tables(0),
        ' which becomes the grid's source, and conn is closed once the data is copied in.
        da.Fill(ds)
        明細1_dgv.DataSource = ds.Tables(0)
        '-----------------------------------------------------

        conn.Close()

        ' In normal mode the Image column is shown and scales pictures to fit its cells with Zoom;
        ' the cast succeeds only when the grid generated an image column for Image, as it does for
        ' byte-array or Image data.
        If 低網速模式 = False Then
            明細1_dgv.Columns("Image").FillWeight = 80
            明細1_dgv.Columns("Image").Visible = True
            Dim ImageColumn As DataGridViewImageColumn = CType(明細1_dgv.Columns("Image"), DataGridViewImageColumn)
            ImageColumn.ImageLayout = DataGridViewImageCellLayout.Zoom

        Else
            ' In low-bandwidth mode the column is hidden only when the grid has exactly 27
            ' columns; with any other count it stays as bound.
            If 明細1_dgv.Columns.Count = 27 Then
                明細1_dgv.Columns("Image").Visible = False
            End If

        End If

        '-----------------------------------------
        '-----------------------------------------
        新項次 = "00"
        ' The loop must run in row order: numbering carries 新項次 over from the previous row, and
        ' the label lookup compares each row with the one above. The tenth row gets "10" and a
        ' hundredth row would get "100".
        For i As Integer = 0 To 明細1_dgv.Rows.Count - 1 '數量


            ' Item numbers are at least two digits: 1 to 9 get a leading zero ("01" to "09"), and 10
            ' and above are written as is. The count starts from "00", so the first row is "01".
            NUM1 = Double.Parse(新項次) + 1

            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 Then
                新項次 = NUM1
            End If

            明細1_dgv.Rows(i).Cells(表頭(11)).Value = 新項次

            ' Labels are reloaded for the first row and then only when 規格庫抬頭指定 differs from the
            ' row just above, so a run of rows sharing a value costs one query. Values that
            ' alternate, such as X, Y, X, trigger a query on every row.
            If i = 0 Then
                ' Cleared before the lookup so that a missing label set leaves empty labels
                ' instead of ones kept from an earlier row.
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""


                ' PA3 and PA20 are shared fields filled just before the lookup call; its result
                ' comes back through the shared reader dr, of which only the first row is read.
                PA3 = 明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value

                PA20 = 系統語言_cb.Text

                Call SQL_跨介面共用.SQL_規格庫抬頭讀取_列印用()
                ' If no row comes back, the labels stay empty and detailed mode produces entries
                ' such as "=10mm".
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
                ' ToString turns a DBNull cell into an empty string, so two empty values count as
                ' equal and no new lookup runs.
                If 明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 明細1_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""


                    PA3 = 明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value

                    PA20 = 系統語言_cb.Text

                    Call SQL_跨介面共用.SQL_規格庫抬頭讀取_列印用()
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
            ' Detailed mode prefixes each non-empty part with its label and "="; plain mode uses
            ' the bare values. In both, empty parts are skipped and the rest are joined with "、".
            ' Example: spec "10mm", A2 "steel", A3 empty, labels AAA1 "Size" and AAA2 "Material"
            ' give "Size=10mm、Material=steel" in detailed mode and "10mm、steel" in plain mode.
            If 詳細資料2_ch.Checked = True Then

                ' The spec column itself supplies the first part, paired with AAA1, and the
                ' finished string is written back into that same cell at the end of the loop body.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AA As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AA
                End If
                ' The test for an empty 物料規格 decides whether a separator is needed, so no leading
                ' "、" appears when the earlier parts were all empty.
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AA As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AA As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AA As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AA As String = AAA5 & "=" & 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AA As String = AAA6 & "=" & 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AA As String = AAA7 & "=" & 明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AA As String = AAA8 & "=" & 明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If


            Else


                ' Plain mode repeats the steps above without labels; AAA1 to AAA8 are still loaded
                ' but are not read in this branch.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AA
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AA As String = 明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AA
                    Else
                        物料規格 = 物料規格 & "、" & AA
                    End If
                End If

            End If
            明細1_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next

    End Sub


    ''' <summary>
    ''' Rebinds 已核准_dgv to the approved-order query and leaves only the first column visible,
    ''' widened with FillWeight 125 against the default of 100. Columns 1 to 19 are hidden by index,
    ''' so the result needs at least 20 columns, or indexing a missing column throws.
    ''' </summary>
    Private Sub Set_清單1()
        Dim ds As New DataSet
        '-----------------------------------------------------
        已核准_dgv.DataSource = Nothing
        ds.Clear()
        '-----------------------------------------------------
        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing    '允许更变欄位大小 
        已核准_dgv.ColumnHeadersHeight = 25 '欄位大小
        已核准_dgv.AllowUserToAddRows = False  '不顯示最後一行空行  

        '-----------------------------------------------------

        Call SQL_請採購系統管理.SQL_建築物料採購單一覽表_已核准()
        ' da and conn are set by the query call above; the first result table becomes the grid
        ' source before conn is closed.
        da.Fill(ds)
        已核准_dgv.DataSource = ds.Tables(0)
        '----
        conn.Close()
        '-----------------------------------------
        已核准_dgv.Columns(0).FillWeight = 125
        已核准_dgv.Columns(1).Visible = False
        已核准_dgv.Columns(2).Visible = False
        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(6).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(12).Visible = False
        已核准_dgv.Columns(13).Visible = False
        已核准_dgv.Columns(14).Visible = False
        已核准_dgv.Columns(15).Visible = False
        已核准_dgv.Columns(16).Visible = False
        已核准_dgv.Columns(17).Visible = False
        已核准_dgv.Columns(18).Visible = False
        已核准_dgv.Columns(19).Visible = False
        已核准_dgv.PerformLayout()

    End Sub


    ''' <summary>
    ''' Same layout as Set_清單1 for the voided-order query, but hiding columns 1 to 16, so that
    ''' result needs at least 17 columns.
    ''' </summary>
    Private Sub Set_清單2()
        Dim ds As New DataSet
        '-----------------------------------------------------
        已作廢_dgv.DataSource = Nothing
        ds.Clear()
        '-----------------------------------------------------
        已作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing    '允许更变欄位大小 
        已作廢_dgv.ColumnHeadersHeight = 25 '欄位大小
        已作廢_dgv.AllowUserToAddRows = False  '不顯示最後一行空行  

        '-----------------------------------------------------

        Call SQL_請採購系統管理.SQL_建築物料採購單一覽表_已作廢()

        da.Fill(ds)
        已作廢_dgv.DataSource = ds.Tables(0)
        '----
        conn.Close()
        '-----------------------------------------
        已作廢_dgv.Columns(0).FillWeight = 125
        已作廢_dgv.Columns(1).Visible = False
        已作廢_dgv.Columns(2).Visible = False
        已作廢_dgv.Columns(3).Visible = False
        已作廢_dgv.Columns(4).Visible = False
        已作廢_dgv.Columns(5).Visible = False
        已作廢_dgv.Columns(6).Visible = False
        已作廢_dgv.Columns(7).Visible = False
        已作廢_dgv.Columns(8).Visible = False
        已作廢_dgv.Columns(9).Visible = False
        已作廢_dgv.Columns(10).Visible = False
        已作廢_dgv.Columns(11).Visible = False
        已作廢_dgv.Columns(12).Visible = False
        已作廢_dgv.Columns(13).Visible = False
        已作廢_dgv.Columns(14).Visible = False
        已作廢_dgv.Columns(15).Visible = False
        已作廢_dgv.Columns(16).Visible = False
        已作廢_dgv.PerformLayout()
    End Sub

#End Region


#Region "資料庫 下拉表單資料載入"

    ''' <summary>
    ''' Refills the supplier drop-down 廠商_cb with each 公司名 returned by the shared reader, clearing
    ''' it first so repeated calls do not duplicate entries; conn is closed only after the reader is
    ''' exhausted.
    ''' </summary>
    Private Sub ComboBox2下拉表單資料載入()
        Call SQL_跨介面共用.SQL_供應商資料表_公司名_下拉用()
        廠商_cb.Items.Clear()
        Do While dr.Read
            廠商_cb.Items.Add(dr("公司名"))
        Loop
        conn.Close()

    End Sub

#End Region


#Region "自定函式"

    ''' <summary>
    ''' Recomputes each detail row's amount 表頭(27) as unit price 表頭(26) times quantity 表頭(15), sums
    ''' them, then derives discount, tax and grand total from the percentage boxes. Example: sum
    ''' 1000, discount 10 and tax 5 give discount 100, tax (1000 − 100) × 5 / 100 = 45 and total
    ''' 1000 − 100 + 45 = 945.
    ''' </summary>
    Private Sub 總金額計算()
        Dim SUM As Decimal = 0
        總金額_tb.Text = "0"
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1 '數量
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value

            SUM = Val(SUM) + 明細_dgv.Rows(i).Cells(表頭(27)).Value
        Next
        折扣金額_tb.Text = Val(折扣比_tb.Text) * SUM / 100

        ' Tax is charged on the discounted sum; when the discount box reads exactly "0" the full
        ' sum is used, which gives the same number because the discount is then zero. The "#,##0"
        ' formatting comes only after the total is built, because Val stops at the first comma and
        ' would read a formatted "1,000" as 1.
        If 稅金計算_ch.Checked = True Then
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = SUM * Val(稅金比_tb.Text) / 100
            Else
                稅金金額_tb.Text = (SUM - 折扣金額_tb.Text) * Val(稅金比_tb.Text) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If

        '--------
        總金額_tb.Text = SUM - Val(折扣金額_tb.Text) + Val(稅金金額_tb.Text)
        '-----
        折扣金額_tb.Text = Format(Val(折扣金額_tb.Text), "#,##0")
        稅金金額_tb.Text = Format(Val(稅金金額_tb.Text), "#,##0")
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")
    End Sub

    '-----------------
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' ds8 outlives this method, so it is cleared before Fill; without that, a second call
        ' would append another copy of the language rows to the same table.
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing    '允许更变欄位大小 
        語言_dgv.ColumnHeadersHeight = 25  '欄位大小
        語言_dgv.AllowUserToAddRows = False  '不顯示最後一行空行  
        '-----------------------------------
        Call SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        '-----------------------------------
        conn.Close()

    End Sub

    ''' <summary>
    ''' Loads the language table and scans every row, matching the key in 控件 against fixed control
    ''' names and copying 內容 into that control's text or into a slot of 表頭 or 對話框. When a key
    ''' appears twice the later row wins, and keys that match nothing are ignored.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Call Set_語言()
        conn.Close()
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1 '語言行數

            ' This key sets the form's own caption through Text.
            If 語言_dgv.Item("控件", i).Value.ToString = "建築物料採購單一覽表" Then
                Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已核准_lb" Then
                已核准_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "已作廢_lb" Then
                已作廢_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "總金額_lb" Then
                總金額_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "選擇公司_lb" Then
                選擇公司_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If

            If 語言_dgv.Item("控件", i).Value.ToString = "圖片編碼_lb" Then
                圖片編碼_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If

            If 語言_dgv.Item("控件", i).Value.ToString = "驗證碼_lb" Then
                驗證碼_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If


            If 語言_dgv.Item("控件", i).Value.ToString = "一級簽核_lb" Then
                一級簽核_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "二級簽核_lb" Then
                二級簽核_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            End If


            ' The 表頭 entries set here (11 item number, 13 spec, 15 quantity, 26 unit price, 27
            ' amount) are the column names Set_清單_1 and 總金額計算 use to find cells, so the query
            ' results must carry columns with these translated names.
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_項次" Then
                表頭(11) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_規格" Then
                表頭(13) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            '------------------------------------------------------備註
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_數量" Then
                表頭(15) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單位" Then
                表頭(16) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單價" Then
                表頭(26) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_單號" Then
                表頭(18) = 語言_dgv.Item("內容", i).Value.ToString
            End If

            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_金額" Then
                表頭(27) = 語言_dgv.Item("內容", i).Value.ToString
            End If


            If 語言_dgv.Item("控件", i).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            '---
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_合約號" Then
                表頭(134) = 語言_dgv.Item("內容", i).Value.ToString
            End If
            '-------------------------------------
            If 語言_dgv.Item("控件", i).Value.ToString = "清單_dgv_申請人" Then
                表頭(19) = 語言_dgv.Item("內容", i).Value.ToString
            End If
        Next
    End Sub


#End Region


End Class
