Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Data.Common
Partial Public Class 倉儲領料申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared to empty before each row's build, so after Set_清單2 it still holds the last row's
    ''' text.
    ''' </summary>
    Dim 物料規格 As String
    ''' <summary>
    ''' Inserts the progress-bar column at index 26, so 庫存_dgv must already have at least 26 columns
    ''' or Insert throws.
    ''' </summary>
    Private Sub Set_進度條顯示()
        ' Builds a DGV進度條 progress column 30 pixels wide. Its bound property and header come from
        ' 表頭, so 語言轉換讀取 must already have filled 表頭(81), from key 清單_dgv_可領用.
        Dim DGVCrBr As DGV進度條.DataGridViewProgressColumn = New DGV進度條.DataGridViewProgressColumn()
        With DGVCrBr
            .Width = 30
            .DataPropertyName = 表頭(82)
        End With
        DGVCrBr.HeaderText = 表頭(82)
        ' The fixed name "容量" is the same in every language, unlike the header text.
        DGVCrBr.Name = "容量"
        ' This replaces the DataPropertyName set inside the With block, so the bar binds to 表頭(81)
        ' while its header shows 表頭(82).
        DGVCrBr.DataPropertyName = 表頭(81)
        庫存_dgv.Columns.Insert(26, DGVCrBr)
    End Sub
    ''' <summary>
    ''' Loads the requisition line items, then overwrites each row's 表頭(13) cell with a
    ''' specification string built from the specification library.
    ''' </summary>
    Private Sub Set_清單2()
        ' Each call binds a fresh DataSet. DataSource is set to Nothing first, so the grid drops
        ' the previous table before it is restyled.
        Dim objDataSet As DataSet = New DataSet()
        出庫明細_dgv.DataSource = Nothing
        ' The row height here comes from the second spacing set (小間距1, 中間距1, 大間距1). A height is
        ' set only when exactly one box is ticked; otherwise the template keeps its earlier
        ' height.
        objDataSet.Clear()
        出庫明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        出庫明細_dgv.ColumnHeadersHeight = 40
        出庫明細_dgv.AllowUserToAddRows = False
        '******************************************************************************************
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            出庫明細_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            出庫明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            出庫明細_dgv.RowTemplate.Height = 25
        End If
        ' Row height goes on the template before binding, because rows created by binding take
        ' their height from it.
        SQL_倉儲系統管理.SQL_倉儲領料申請_明細()
        ' da and conn are shared module objects. The SQL_ call prepares them, and Fill must run
        ' before any other SQL_ call replaces the command.
        da.Fill(objDataSet)
        出庫明細_dgv.DataSource = objDataSet.Tables(0)
        ' Fill leaves a connection open if it was already open, so it is closed explicitly here.
        conn.Close()

        '******************************************************************************************
        If 低網速模式 = False Then
            出庫明細_dgv.Columns.Item(11).FillWeight = 60
            出庫明細_dgv.Columns.Item(11).Visible = True
            ' DirectCast throws if the "Image" column is not an image column, and a missing column
            ' leaves Nothing here. Zoom scales the picture to fit the cell while keeping its
            ' aspect ratio.
            Dim imageColumn As DataGridViewImageColumn = DirectCast(出庫明細_dgv.Columns.Item("Image"), DataGridViewImageColumn)
            imageColumn.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' Index 11 is touched only when there are exactly 12 columns, so a result without the
            ' image column does not throw here.
            If 出庫明細_dgv.Columns.Count = 12 Then
                出庫明細_dgv.Columns.Item(11).Visible = False
            End If
        End If

        出庫明細_dgv.Columns.Item(0).Visible = False
        出庫明細_dgv.Columns.Item(1).FillWeight = 252  '工地載入時資料表排序        
        出庫明細_dgv.Columns.Item(2).FillWeight = 252  '倉庫序號
        出庫明細_dgv.Columns.Item(3).FillWeight = 80   '物料盤數
        出庫明細_dgv.Columns.Item(4).FillWeight = 80   '物料數量
        出庫明細_dgv.Columns.Item(5).FillWeight = 90  '單位
        出庫明細_dgv.Columns.Item(6).FillWeight = 201 '存放位置
        出庫明細_dgv.Columns.Item(7).Visible = False '批號
        出庫明細_dgv.Columns.Item(8).Visible = False '數量管理
        出庫明細_dgv.Columns.Item(9).FillWeight = 150  '備註   
        出庫明細_dgv.Columns.Item(10).Visible = False '物料編號 
        '******************************************************************************************
        出庫明細_dgv.Columns.Item(3).DefaultCellStyle.Format = "#,##0"
        出庫明細_dgv.Columns.Item(4).DefaultCellStyle.Format = "#,##0"
        出庫明細_dgv.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns.Item(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns.Item(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        '******************************************************************************************
        出庫明細_dgv.Columns.Item(1).ReadOnly = True
        出庫明細_dgv.Columns.Item(2).ReadOnly = True
        出庫明細_dgv.Columns.Item(3).ReadOnly = True
        出庫明細_dgv.Columns.Item(4).ReadOnly = True
        出庫明細_dgv.Columns.Item(5).ReadOnly = True
        '6存放位置不設唯讀
        '8數量管理
        出庫明細_dgv.Columns.Item(9).ReadOnly = True
        '10物料編號
        出庫明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        '******************************************************************************************
        For 迴圈 = 0 To 出庫明細_dgv.Rows.Count - 1
            ' The fixed indexes 0 to 11 above assume the detail query's column order. A reordered
            ' query moves widths, formats and read-only flags onto other columns. For each row,
            ' the 表頭(13) cell is read into PA3 and later overwritten with the built string.
            With 出庫明細_dgv.Rows(迴圈).Cells
                ' PA3 is set just before the header query, in the same order 庫存_dgv_CellClick uses
                ' with its 規格庫抬頭指定 cell.
                PA3 = .Item(表頭(13)).Value
            End With


            ' One header query and one value query run per detail row, so load time grows with the
            ' number of rows.
            SQL_跨介面共用.SQL_規格庫抬頭讀取()
            ' With no row returned, AAA1 to AAA8 keep the labels from the previous row or an
            ' earlier call.
            If dr.Read() Then
                ' AAA1 to AAA8 are shared with 庫存_dgv_CellClick, which clears and rewrites them.
                ' After this loop they hold the last detail row's labels.
                AAA1 = dr("A1")
                AAA2 = dr("A2")
                AAA3 = dr("A3")
                AAA4 = dr("A4")
                AAA5 = dr("A5")
                AAA6 = dr("A6")
                AAA7 = dr("A7")
                AAA8 = dr("A8")
            End If
            ' The reader is ended here, before the second query is prepared on the shared objects.
            conn.Close()

            '#########################################################################################################
            Dim 規格total As DataSet = New DataSet()
            規格合併_dgv.DataSource = Nothing
            規格total.Clear()
            With 出庫明細_dgv.Rows(迴圈).Cells
                ' PA4 is taken from 表頭(77) before the second query runs.
                PA4 = .Item(表頭(77)).Value
            End With
            SQL_跨介面共用.SQL_規格庫抬頭讀取二()
            ' The branches below read only Rows(0) of this grid, so an empty result makes them
            ' throw for rows whose library code is SQLB03 to SQLB08.
            da.Fill(規格total)
            規格合併_dgv.DataSource = 規格total.Tables(0)
            ' 規格合併_dgv is hidden at load. It only holds this row's A1 to A8 values, so the
            ' branches below can read them by column name.
            conn.Close()
            物料規格 = ""
            '#########################################################################################################
            If 出庫明細_dgv.Rows(迴圈).Cells("規格庫編號").Value = "SQLB03" Then
                ' Library codes SQLB03 to SQLB08 use fields A1 up to A3 to A8, so the digits give
                ' the field count. Each non-empty field becomes label=value, joined with " - " in
                ' field order. Empty fields are skipped without leaving a separator. Example for
                ' SQLB04 with labels L, W, H, T and values 10, "", 5, "": the result is "L=10 -
                ' H=5". Any other code leaves the text empty, and that empty string is still
                ' written back to the cell.
                Dim A1, A2, A3 As String
                ' ToString turns a DBNull cell into an empty string, so database nulls count as
                ' empty fields.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    ' A1 is always tried first, so it needs no separator check.
                    A1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = A1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    ' The test uses ToString while the text uses the raw cell value. The branch
                    ' runs only for non-empty values, so both give the same text.
                    A2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    ' The separator goes in only when text is already present, so an empty leading
                    ' field never leaves a dangling " - ".
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & " - " & A2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & " - " & A3
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(迴圈).Cells("規格庫編號").Value = "SQLB04" Then
                ' Same rule as SQLB03, extended to A4.
                Dim A1, A2, A3, A4 As String
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    A1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = A1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & " - " & A2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & " - " & A3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & " - " & A4
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(迴圈).Cells("規格庫編號").Value = "SQLB05" Then
                ' Same rule as SQLB03, extended to A5.
                Dim A1, A2, A3, A4, A5 As String
                ' Example for SQLB05 with labels L1 to L5 and values "", 3, "", 7, 9: A1 is
                ' skipped and A2 starts the text with no separator. The result is "L2=3 - L4=7 -
                ' L5=9".
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    A1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = A1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & " - " & A2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & " - " & A3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & " - " & A4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    A5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 & " - " & A5
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(迴圈).Cells("規格庫編號").Value = "SQLB06" Then
                ' Same rule as SQLB03, extended to A6.
                Dim A1, A2, A3, A4, A5, A6 As String
                ' Example for SQLB06 where only A6 holds a value, say 4 under label L6: every
                ' earlier test fails, so 物料規格 is still empty at A6. The result is "L6=4" with no
                ' separator.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    A1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = A1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & " - " & A2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & " - " & A3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & " - " & A4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    A5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 & " - " & A5
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    A6 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 & " - " & A6
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(迴圈).Cells("規格庫編號").Value = "SQLB07" Then
                ' Same rule as SQLB03, extended to A7.
                Dim A1, A2, A3, A4, A5, A6, A7 As String
                ' Example for SQLB07 where every value is empty: no branch sets any text, and the
                ' row's 表頭(13) cell is overwritten with an empty string.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    A1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = A1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & " - " & A2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & " - " & A3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & " - " & A4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    A5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 & " - " & A5
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    A6 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 & " - " & A6
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A7").Value.ToString <> "" Then
                    A7 = AAA7 & "=" & 規格合併_dgv.Rows(0).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = A7
                    Else
                        物料規格 = 物料規格 & " - " & A7
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(迴圈).Cells("規格庫編號").Value = "SQLB08" Then
                ' Same rule as SQLB03, extended to A8.
                Dim A1, A2, A3, A4, A5, A6, A7, A8 As String
                ' SQLB08 uses all eight labels from the header query. A value under an empty label
                ' text still gives "=value".
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    A1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = A1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & " - " & A2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & " - " & A3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & " - " & A4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    A5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 & " - " & A5
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    A6 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 & " - " & A6
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A7").Value.ToString <> "" Then
                    A7 = AAA7 & "=" & 規格合併_dgv.Rows(0).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = A7
                    Else
                        物料規格 = 物料規格 & " - " & A7
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A8").Value.ToString <> "" Then
                    A8 = AAA8 & "=" & 規格合併_dgv.Rows(0).Cells("A8").Value
                    ' A8 is the last field tried. After it, the built text is written back over
                    ' the row's 表頭(13) cell.
                    If 物料規格 = "" Then
                        物料規格 = A8
                    Else
                        物料規格 = 物料規格 & " - " & A8
                    End If
                End If
            End If
            出庫明細_dgv.Rows(迴圈).Cells(表頭(13)).Value = 物料規格
        Next

    End Sub
    ''' <summary>
    ''' Loads the requisition order list with a fixed row height of 25, so the spacing checkboxes do
    ''' not apply here. The query must return at least three columns for the width settings.
    ''' </summary>
    Private Sub Set_清單1()
        ' Runs at load, on refresh, after a requisition is completed or deleted, and when the
        ' language is switched. Each time it rebuilds the order list from the database.
        Dim objDataSet As DataSet = New DataSet()
        出庫單據_dgv.DataSource = Nothing
        objDataSet.Clear()
        出庫單據_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        出庫單據_dgv.ColumnHeadersHeight = 40
        出庫單據_dgv.AllowUserToAddRows = False
        出庫單據_dgv.RowTemplate.Height = 25

        SQL_倉儲系統管理.SQL_倉儲領料申請_單據()
        da.Fill(objDataSet)
        出庫單據_dgv.DataSource = objDataSet.Tables(0)
        conn.Close()
        '*******************************************************************************
        出庫單據_dgv.Columns.Item(0).FillWeight = 130
        出庫單據_dgv.Columns.Item(1).FillWeight = 88.5
        出庫單據_dgv.Columns.Item(2).FillWeight = 88.5
    End Sub
    Private Sub 當前倉庫_cb_下拉表單資料載入()
        ' The list is cleared after the query and before reading, so a reload replaces the
        ' warehouse names instead of appending to them.
        SQL_倉儲系統管理.SQL_倉儲領料申請_倉級指定倉名()

        當前倉庫_cb.Items.Clear()
        ' Duplicate 倉名 values are added as separate items. No rows leave the list empty.
        While dr.Read()
            當前倉庫_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
    End Sub
    Private Sub 使用工地_cb_下拉表單資料載入()
        ' Same clear-then-fill pattern as the warehouse list, also reading the 倉名 column.
        SQL_跨介面共用.SQL_倉儲領料申請_使用工地()
        使用工地_cb.Items.Clear()
        ' An empty result leaves the site list empty. The warehouse list and the site list are
        ' both filled from the 倉名 column.
        While dr.Read()
            使用工地_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' 查詢字 is non-empty only inside 查詢_tsm_Click, which sets it, reloads the stock list and clears
    ''' it again. Every other Set_清單 call passes an empty search.
    ''' </summary>
    Private 查詢字 As String = ""
    ''' <summary>
    ''' Set_日期格式轉換 fills DTP and DTP1 with today's date as yyyy/MM/dd and yyyyMMdd. 新增領料流水號 fills
    ''' EDR with the last detail serial plus one and ESTR with its text form.
    ''' </summary>
    Private DTP As String, DTP1 As String, EDR As Integer, ESTR As String
    ''' <summary>
    ''' Holds 16 dialog texts at indexes 0 to 15, filled from keys 對話框1 to 對話框16. For example, key
    ''' 對話框11 lands at index 10, the first line of 文字_lb.
    ''' </summary>
    Private ReadOnly 對話框(15) As String
    ''' <summary>
    ''' ReadOnly fixes only the reference. Set_語言 clears and refills its contents on each language
    ''' load.
    ''' </summary>
    Private ReadOnly ds12 As New DataSet

    ''' <summary>Stock of the chosen warehouse (倉名編號_tb) in 庫存_dgv; 查詢字 is the search text.</summary>
    Private Sub Set_清單()
        ' Rebuilds the stock grid for the warehouse number in 倉名編號_tb.
        ' 當前倉庫_cb_SelectedIndexChanged fills that box before calling here.
        Dim objDataSet As DataSet = New DataSet()
        庫存_dgv.DataSource = Nothing
        庫存_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        庫存_dgv.ColumnHeadersHeight = 40
        庫存_dgv.AllowUserToAddRows = False
        ' A height is set only for the three single-tick combinations. With no box or several
        ' boxes ticked, the template keeps its earlier height. The click handlers below always
        ' leave exactly one box ticked.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            庫存_dgv.RowTemplate.Height = 75
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            庫存_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            庫存_dgv.RowTemplate.Height = 25
        End If
        ' The warehouse number and search text are passed straight through, and either may be
        ' empty.
        SQL_倉儲系統管理.SQL_倉儲領料申請_庫存清單(倉名編號_tb.Text, 查詢字)
        da.Fill(objDataSet)
        庫存_dgv.DataSource = objDataSet.Tables(0)
        conn.Close()
        ' Example: column 7 ends up editable and visible, while columns 2 and 9 end up read-only
        ' and hidden. Only columns 3 to 8 show, and only 7 and 8 accept input. Column 2 is hidden
        ' but still read by 庫存_dgv_RowPostPaint.
        For Each 欄 As DataGridViewColumn In 庫存_dgv.Columns
            欄.ReadOnly = 欄.Index <> 7 And 欄.Index <> 8
            欄.Visible = 欄.Index > 2 And 欄.Index < 9
        Next
        庫存_dgv.Columns(3).FillWeight = 200
        庫存_dgv.Columns(4).FillWeight = 200
        ' Columns 5 to 7 show whole numbers with thousands separators, so 1234.6 displays as
        ' 1,235.
        For i As Integer = 5 To 7
            庫存_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
            庫存_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        庫存_dgv.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub

    ''' <summary>
    ''' Loads the language rows into 語言_dgv, from which 語言轉換讀取 reads them by the 控件 and 內容 column
    ''' names.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' Clearing matters because ds12 outlives each call. Fill into a table without a primary
        ' key appends rows, so each reload would otherwise add another copy of the texts.
        ds12.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        ' Both callers of 語言轉換讀取 set 介面 to "H506" before this runs.
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds12)
        語言_dgv.DataSource = ds12.Tables(0)
        conn.Close()
    End Sub

    Private Sub 語言轉換讀取()
        Set_語言()
        ' Rows are applied in order, so when a key appears twice the later row's text wins.
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            Dim 鍵 As String = 語言_dgv.Item("控件", i).Value.ToString
            Dim 文 As String = 語言_dgv.Item("內容", i).Value.ToString
            ' Keys that match no case and do not start with 對話框 are ignored.
            Select Case 鍵
                Case "倉儲領料申請" : Me.Text = 文
                Case "當前倉庫_lb" : 當前倉庫_lb.Text = 文
                Case "使用工地_lb" : 使用工地_lb.Text = 文
                Case "倉級_lb" : 倉級_lb.Text = 文
                Case "倉名編號_lb" : 倉名編號_lb.Text = 文
                Case "批量操作_ch" : 批量操作_ch.Text = 文
                Case "品名_lb" : 品名_lb.Text = 文
                Case "料號_lb" : 料號_lb.Text = 文
                Case "可申請_lb" : 可申請_lb.Text = 文
                Case "申請數_lb" : 申請數_lb.Text = 文
                Case "領料單號_lb" : 領料單號_lb.Text = 文
                Case "選擇_lb" : 選擇_lb.Text = 文
                Case "文字_lb" : 文字_lb.Text = 文
                Case "文字1_lb" : 文字1_lb.Text = 文
                Case "重新整理_tsm" : 重新整理_tsm.Text = 文
                Case "查詢_tsm" : 查詢_tsm.Text = 文
                Case "開立領料單_bt" : 開立領料單_bt.Text = 文
                Case "選定內容加入領料單_bt" : 選定內容加入領料單_bt.Text = 文
                Case "領料單建立完成_bt" : 領料單建立完成_bt.Text = 文
                Case "刪除領料申請單_bt" : 刪除領料申請單_bt.Text = 文
                Case "刪除選中的明細_bt" : 刪除選中的明細_bt.Text = 文
                Case "備註修改存檔_bt" : 備註修改存檔_bt.Text = 文
                Case "全部選擇_cb" : 全部選擇_cb.Text = 文
                Case "全部取消_cb" : 全部取消_cb.Text = 文
                ' The 表頭 entries are later used as column names to find cells in all three grids.
                ' They must be filled before any list is built or clicked, which is why load calls
                ' this first.
                Case "清單_dgv_品名" : 表頭(12) = 文
                Case "清單_dgv_規格" : 表頭(13) = 文
                Case "清單_dgv_備註" : 表頭(14) = 文
                Case "清單_dgv_選擇" : 表頭(44) = 文
                Case "清單_dgv_入庫" : 表頭(45) = 文
                Case "清單_dgv_出庫" : 表頭(46) = 文
                Case "清單_dgv_倉儲單號" : 表頭(47) = 文
                Case "清單_dgv_指定倉庫" : 表頭(48) = 文
                Case "清單_dgv_使用工地" : 表頭(75) = 文
                Case "清單_dgv_料號" : 表頭(77) = 文
                Case "清單_dgv_庫存" : 表頭(78) = 文
                Case "清單_dgv_可領用" : 表頭(81) = 文
                Case "清單_dgv_申請數" : 表頭(83) = 文
                Case "清單_dgv_出貨定點" : 表頭(84) = 文
                Case Else
                    ' Example: key "對話框11" gives Substring(3) = "11", Val 11 and index 10. Keys
                    ' such as "對話框17", or a suffix whose Val is 0, fall outside 1 to 16 and are
                    ' ignored.
                    If 鍵.StartsWith("對話框") AndAlso Val(鍵.Substring(3)) >= 1 AndAlso Val(鍵.Substring(3)) <= 16 Then 對話框(CInt(Val(鍵.Substring(3))) - 1) = 文
            End Select
        Next
    End Sub

    ''' <summary>A spec label still showing "A1".."A8" is disabled with its textbox.</summary>
    Private Sub 格式控制1()
        ' The label array maps Label17 to A1 and Label9 to A8. 庫存_dgv_CellClick uses the same
        ' order.
        Dim 標() As Label = {Label17, Label16, Label15, Label14, Label13, Label12, Label8, Label9}
        Dim 值() As TextBox = {A1_tb, A2_tb, A3_tb, A4_tb, A5_tb, A6_tb, A7_tb, A8_tb}
        ' Example: if the header query gave no label for A3, Label15 still reads "A3", so Label15
        ' and A3_tb are both disabled.
        For i As Integer = 0 To 7
            標(i).Enabled = 標(i).Text <> "A" & (i + 1)
            值(i).Enabled = 標(i).Enabled
        Next
    End Sub

    Private Sub Set_日期格式轉換()
        ' DTP1 has no separators because it becomes the middle part of the requisition number
        ' WL-<DTP1>-nnn.
        DTP = Format(Today, "yyyy/MM/dd")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub

    ''' <summary>Next 資料流水號 of 倉儲明細表: "WH" and nine digits, one past the last one.</summary>
    Private Sub 新增領料流水號()
        ' Reads the newest serial through the shared dr. Only its last nine characters are parsed.
        SQL_倉儲明細表_最後一筆資料()
        If dr.Read() Then
            ' Example: "WH000000123" gives 123, so EDR becomes 124 and ESTR becomes "WH000000124".
            ' A tail that is not a number makes Parse throw, and the Double result is narrowed
            ' into the Integer EDR.
            EDR = Double.Parse(Microsoft.VisualBasic.Strings.Right(dr("資料流水號").ToString, 9))
        Else
            ' With no rows, the first serial becomes WH000000001.
            EDR = 0
        End If
        conn.Close()
        EDR += 1
        ' Past 999999999 the format no longer pads to nine digits, and the text grows to ten.
        ESTR = "WH" & Format(EDR, "000000000")
    End Sub

    ''' <summary>
    ''' On load the screen sets the shared progress values, joins the MDI parent and loads its texts
    ''' before any grid. It then restores the saved row spacing, fills the combo lists and builds
    ''' the stock and order grids.
    ''' </summary>
    Private Sub 倉儲領料申請_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        分母 = 100
        分段1 = 0.1
        分段2 = 0.09
        分段3 = 0.3
        分段4 = 0.29
        進度條後墜 = " %"
        MdiParent = HX_VALMELOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        ' H(506) marks this screen as open until the Closed handler clears it. 介面 "H506" selects
        ' its language rows.
        H(506) = True
        介面 = "H506"
        語言轉換讀取()
        ' Acdr holds the saved spacing choices: L_1_1 to L_3_1 for the stock grid and L_1_2 to
        ' L_3_2 for the detail grid. With no row, the boxes keep their designer states.
        Call SQL_電腦預設值.SQL_清單欄位查詢()
        If Acdr.Read = True Then
            小間距_ch.Checked = Acdr("L_1_1")
            中間距_ch.Checked = Acdr("L_2_1")
            大間距_ch.Checked = Acdr("L_3_1")
            小間距1_ch.Checked = Acdr("L_1_2")
            中間距1_ch.Checked = Acdr("L_2_2")
            大間距1_ch.Checked = Acdr("L_3_2")
        End If
        ' Access1 is closed whether or not a row was read.
        Access1.Close()
        倉儲單號1_tb.Visible = False
        品名1_tb.Visible = False
        領料單號_tb.Enabled = False
        選擇_tb.Enabled = False
        倉儲單號_tb.Enabled = False
        可申請_tb.Enabled = False
        規格合併_dgv.Visible = False
        開立領料單_bt.Enabled = True
        領料單建立完成_bt.Enabled = False
        ' PA10 starts empty. The add and save handlers also reset it to empty after use.
        PA10 = ""
        Call 當前倉庫_cb_下拉表單資料載入()
        Call 使用工地_cb_下拉表單資料載入()
        ' Selecting index 0 raises 當前倉庫_cb_SelectedIndexChanged, which reads the warehouse's 倉級
        ' and 倉名編號 and then calls Set_清單. Either branch therefore loads the stock list exactly
        ' once.
        If 倉儲倉級6 = "1" And 當前倉庫_cb.Items.Count > 0 Then
            當前倉庫_cb.SelectedIndex = 0
        Else
            Call Set_清單()
        End If
        ' The labels still hold designer text here. 格式控制1 disables any whose text is still A1 to
        ' A8.
        Call 格式控制1()
        ' Only the order list loads at start. The detail grid fills when an order is opened or
        ' clicked.
        Call Set_清單1()
        文字_lb.Text = 對話框(10) + vbCrLf + 對話框(11) + vbCrLf + 對話框(12) + vbCrLf + 對話框(13)
        ' Called once by hand so the grid fonts match 字體_NUD before the first resize.
        Call 倉儲領料申請_SizeChanged(sender, e)
    End Sub

    Private Sub 倉儲領料申請_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Every size change builds new Font objects from the main form's 字體_NUD value.
        Call MyModule1.清單字體大小調整()
        庫存_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        出庫單據_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        出庫明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
    End Sub

    ''' <summary>An opened requisition that was not completed is removed with its lines.</summary>
    Private Sub 倉儲領料申請_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(506) = False
        Call MyModule1.虛擬桌面開啟()
        ' 開立領料單_bt is disabled only between opening a requisition and completing or deleting it.
        ' This test therefore catches a requisition still open when the window closes.
        If 開立領料單_bt.Enabled = False Then
            PA1 = 領料單號_tb.Text
            ' Both deletes are keyed on PA1: the requisition header first, then its detail lines.
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_刪除()
            Call SQL_跨介面共用.SQL_倉儲明細表_刪除()
            conn.Close()
        End If
    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Any mouse move over the form resets the idle counter. Turning Timer1 off and on restarts
        ' its interval.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        ' Key presses reset the same idle counter and timer.
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Switching language re-reads 表頭, so all three grids are rebuilt under the new column texts.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H506"
        Call 語言轉換讀取()
        Call Set_清單()
        Call Set_清單1()
        Call Set_清單2()
        文字_lb.Text = 對話框(10) + vbCrLf + 對話框(11) + vbCrLf + 對話框(12) + vbCrLf + 對話框(13)
    End Sub

    Private Sub 當前倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 當前倉庫_cb.SelectedIndexChanged
        ' PA6 carries the warehouse name into SQL_指定倉儲_資料讀取. With no matching row, 倉級_tb and
        ' 倉名編號_tb keep their old values and Set_清單 still reloads with them.
        PA6 = 當前倉庫_cb.Text
        SQL_指定倉儲_資料讀取()
        If dr.Read() Then
            倉級_tb.Text = dr("倉級")
            倉名編號_tb.Text = dr("倉名編號")
        End If
        conn.Close()
        Set_清單()
    End Sub

    ''' <summary>The site's 倉名編號 (kept in 備註 of the requisition lines); empty when no site is chosen.</summary>
    Private Function 使用工地編號() As String
        使用工地編號 = ""
        ' The same lookup used for warehouses resolves the site name. An empty or unknown site
        ' yields an empty string.
        PA6 = 使用工地_cb.Text
        SQL_指定倉儲_資料讀取()
        If dr.Read() Then 使用工地編號 = dr("倉名編號").ToString
        conn.Close()
    End Function

    Private Sub 開立領料單_bt_Click(sender As Object, e As EventArgs) Handles 開立領料單_bt.Click
        ' Example: a warehouse and site with the same name are refused with 對話框(4), and so is
        ' either box being empty.
        If 當前倉庫_cb.Text = "" Or 使用工地_cb.Text = "" Or 當前倉庫_cb.Text = 使用工地_cb.Text Then
            MsgBox(對話框(4))
            Exit Sub
        End If
        Call Set_日期格式轉換()
        ' Numbers run from WL-<DTP1>-001 to -999, and the first one the check does not find is
        ' taken. If all 999 are found, the loop ends with the -999 number in the text box.
        For i As Integer = 1 To 999
            領料單號_tb.Text = "WL-" & DTP1 & "-" & Format(i, "000")
            PA1 = 領料單號_tb.Text
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_執行單號驗證()
            ' The read result is kept before conn is closed, so the reader is not needed
            ' afterwards.
            Dim 已用 As Boolean = dr.Read
            conn.Close()
            If Not 已用 Then Exit For
        Next
        倉儲單號1_tb.Text = 領料單號_tb.Text
        PA1 = 領料單號_tb.Text
        ' The chosen number is inserted as the requisition header as soon as it is picked, before
        ' any line is added.
        Call SQL_跨介面共用.SQL_倉儲明細執行單號_新增()
        conn.Close()
        當前倉庫_cb.Enabled = False
        使用工地_cb.Enabled = False
        開立領料單_bt.Enabled = False
        領料單建立完成_bt.Enabled = True
        出庫單據_dgv.Enabled = False
        ' The detail grid is rebuilt once the screen is locked to this requisition.
        Call Set_清單2()
    End Sub

    ''' <summary>
    ''' Undoes the lock set by 開立領料單_bt and reloads both combo lists.
    ''' </summary>
    Private Sub 領料單_解除鎖定()
        Call 當前倉庫_cb_下拉表單資料載入()
        Call 使用工地_cb_下拉表單資料載入()
        當前倉庫_cb.Enabled = True
        使用工地_cb.Enabled = True
        開立領料單_bt.Enabled = True
        領料單建立完成_bt.Enabled = False
        出庫單據_dgv.Enabled = True
    End Sub

    Private Sub 刪除領料申請單_bt_Click(sender As Object, e As EventArgs) Handles 刪除領料申請單_bt.Click
        ' An empty requisition number means none is open or selected.
        If 領料單號_tb.Text = "" Then
            MsgBox(對話框(5))
            Exit Sub
        End If
        ' Deletion happens only on OK.
        If MsgBox(對話框(8), MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            PA1 = 領料單號_tb.Text
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_刪除()
            Call SQL_跨介面共用.SQL_倉儲明細表_刪除()
            conn.Close()
            MsgBox(對話框(9))
            領料單_解除鎖定()
            ' After a deletion, both the order list and the detail grid are rebuilt.
            Call Set_清單1()
            Call Set_清單2()
        End If
    End Sub

    ''' <summary>
    ''' Completing only unlocks the screen, because each line was already written as it was added.
    ''' </summary>
    Private Sub 領料單建立完成_bt_Click(sender As Object, e As EventArgs) Handles 領料單建立完成_bt.Click
        領料單_解除鎖定()
        MsgBox(對話框(6))
        Call Set_清單1()
    End Sub

    Private Sub 全部選擇_cb_Click(sender As Object, e As EventArgs) Handles 全部選擇_cb.Click
        For i As Integer = 0 To 庫存_dgv.Rows.Count - 1
            ' Example: 可領用 12 ticks the row and sets 申請數 to 12. 可領用 0 leaves the row untouched.
            If 庫存_dgv.Rows(i).Cells(表頭(81)).Value <> 0 Then
                庫存_dgv.Rows(i).Cells(表頭(44)).Value = True
                庫存_dgv.Rows(i).Cells(表頭(83)).Value = 庫存_dgv.Rows(i).Cells(表頭(81)).Value
            End If
        Next
    End Sub

    Private Sub 全部取消_cb_Click(sender As Object, e As EventArgs) Handles 全部取消_cb.Click
        ' Every row is unticked and its 申請數 reset to 0, whatever its 可領用.
        For i As Integer = 0 To 庫存_dgv.Rows.Count - 1
            庫存_dgv.Rows(i).Cells(表頭(44)).Value = False
            庫存_dgv.Rows(i).Cells(表頭(83)).Value = 0
        Next
    End Sub

    Private Sub 刪除選中的明細_bt_Click(sender As Object, e As EventArgs) Handles 刪除選中的明細_bt.Click
        ' 選擇_tb holds the 資料流水號 of the detail row last clicked. It is cleared after a delete, so
        ' the same line is not deleted twice.
        If 選擇_tb.Text = "" Then
            MsgBox(對話框(7))
        ElseIf MsgBox(對話框(8), MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            PA1 = 選擇_tb.Text
            Call SQL_跨介面共用.SQL_倉儲明細表_刪除二()
            conn.Close()
            選擇_tb.Text = ""
            MsgBox(對話框(9))
            Call Set_清單2()
        End If
    End Sub

    ''' <summary>Saves every line's 使用位置 (the editable column) and the chosen site into 備註.</summary>
    Private Sub 備註修改存檔_bt_Click(sender As Object, e As EventArgs) Handles 備註修改存檔_bt.Click
        If 出庫明細_dgv.Rows.Count = 0 Then
            MsgBox(對話框(7))
            Exit Sub
        End If
        ' The site number is looked up once before the loop and applied to every line.
        Dim 工地 As String = 使用工地編號()
        For i As Integer = 0 To 出庫明細_dgv.Rows.Count - 1
            資料數 = 出庫明細_dgv.Rows.Count
            MyModule1.進度條()
            ' Example: when the site resolves to "S01", every line's 備註 becomes S01. With no site
            ' chosen, each line keeps its current 表頭(14) text.
            PA10 = If(工地 = "", 出庫明細_dgv.Rows(i).Cells(表頭(14)).Value.ToString, 工地)
            PA11 = 出庫明細_dgv.Rows(i).Cells("使用位置").Value.ToString
            PA12 = 出庫明細_dgv.Rows(i).Cells("資料流水號").Value.ToString
            Call SQL_跨介面共用.SQL_倉儲明細表_備註修改_使用位置()
            conn.Close()
        Next
        PA10 = ""
        ' The main form's progress bar and 最終數 are reset after the loop.
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
        MsgBox(對話框(15))
        Call Set_清單2()
    End Sub

    Private Sub 庫存_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 庫存_dgv.RowPostPaint
        ' The last row is skipped because it has no next row to compare with.
        If e.RowIndex = 庫存_dgv.Rows.Count - 1 Then Exit Sub
        ' A 2-pixel blue line is drawn under a row when its column 2 value differs from the next
        ' row's, so rows sharing that value appear grouped. Example: values A, A, B draw one line,
        ' under the second row.
        If 庫存_dgv.Item(2, e.RowIndex).Value.ToString <> 庫存_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
            Dim 左 As Integer = IIf(庫存_dgv.RowHeadersVisible, 庫存_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' The right end is the total visible column width after the row headers, minus the
            ' horizontal scroll offset, so the line follows the visible columns.
            Dim 右 As Integer = 左 + 庫存_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 庫存_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(New Pen(Color.Blue, 2), 左, y, 右, y)
        End If
    End Sub

    ''' <summary>A typed 申請數 above 可領用 is refused; a valid one ticks the row.</summary>
    Private Sub 庫存_dgv_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles 庫存_dgv.CellEndEdit
        ' Only edits to the 申請數 column (表頭(83)) are checked. Header-row events are ignored.
        If e.RowIndex = -1 OrElse 庫存_dgv.Columns(e.ColumnIndex).Name <> 表頭(83) Then Exit Sub
        With 庫存_dgv.Rows(e.RowIndex)
            ' Example with 可領用 12: typing 15 shows 對話框(0), resets 申請數 to 0 and unticks the row.
            ' Typing 5 ticks the row, and typing 0 leaves the tick as it was.
            If Val(.Cells(表頭(83)).Value.ToString) > Val(.Cells(表頭(81)).Value.ToString) Then
                MsgBox(對話框(0))
                .Cells(表頭(83)).Value = 0
                .Cells(表頭(44)).Value = False
            ElseIf Val(.Cells(表頭(83)).Value.ToString) > 0 Then
                .Cells(表頭(44)).Value = True
            End If
        End With
    End Sub

    Private Sub 庫存_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 庫存_dgv.CellClick
        If e.RowIndex <> -1 Then
            Dim 列 As DataGridViewRow = 庫存_dgv.Rows(e.RowIndex)
            倉儲單號_tb.Text = 列.Cells(表頭(77)).Value.ToString
            可申請_tb.Text = Format(Val(列.Cells(表頭(81)).Value.ToString), "###0")
            品名_tb.Text = 列.Cells(表頭(12)).Value.ToString
            申請數_nud.Value = 0
            ' PA2 carries the part's 料號原則 into 圖片顯示.
            PA2 = 列.Cells("料號原則").Value.ToString
            圖片顯示()
            ' The labels are reset first so a missing header row leaves them empty. The loop below
            ' then turns empty labels back into A1 to A8.
            AAA1 = "" : AAA2 = "" : AAA3 = "" : AAA4 = "" : AAA5 = "" : AAA6 = "" : AAA7 = "" : AAA8 = ""
            PA3 = 列.Cells("規格庫抬頭指定").Value.ToString
            SQL_規格庫抬頭讀取()
            If dr.Read() Then
                AAA1 = dr("A1").ToString : AAA2 = dr("A2").ToString : AAA3 = dr("A3").ToString : AAA4 = dr("A4").ToString
                AAA5 = dr("A5").ToString : AAA6 = dr("A6").ToString : AAA7 = dr("A7").ToString : AAA8 = dr("A8").ToString
            End If
            conn.Close()
            Dim 抬頭() As String = {AAA1, AAA2, AAA3, AAA4, AAA5, AAA6, AAA7, AAA8}
            Dim 標() As Label = {Label17, Label16, Label15, Label14, Label13, Label12, Label8, Label9}
            Dim 值() As TextBox = {A1_tb, A2_tb, A3_tb, A4_tb, A5_tb, A6_tb, A7_tb, A8_tb}
            ' Example: an empty AAA3 makes Label15 read "A3", and 格式控制1 then disables it and
            ' A3_tb. The value boxes always take the row's A1 to A8 cells.
            For i As Integer = 0 To 7
                標(i).Text = If(抬頭(i) = "", "A" & (i + 1), 抬頭(i))
                值(i).Text = 列.Cells("A" & (i + 1)).Value.ToString
            Next
            格式控制1()
        End If
        申請數_nud.Enabled = Not 批量操作_ch.Checked
        ' In batch mode a click toggles the row's tick and 申請數_nud is disabled. Otherwise a click
        ' only fills the detail boxes.
        If 批量操作_ch.Checked AndAlso e.RowIndex <> -1 Then
            庫存_dgv.Item(表頭(44), e.RowIndex).Value = Not (庫存_dgv.Item(表頭(44), e.RowIndex).Value = True)
        End If
    End Sub

    ''' <summary>Shows the picture of 料號原則 PA2 in 圖片檔1_pb.</summary>
    Private Sub 圖片顯示()
        圖片檔1_pb.Image = Nothing
        ' If several rows come back, the last non-null picture is the one shown. With none, the
        ' box stays empty.
        SQL_物料圖庫_圖檔讀取一()
        While dr.Read()
            ' The MemoryStream is left open, as Image.FromStream needs its stream for the image's
            ' lifetime.
            If Not IsDBNull(dr("圖檔")) Then 圖片檔1_pb.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(CType(dr("圖檔"), Byte())))
        End While
        conn.Close()
        圖片檔1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 出庫明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 出庫明細_dgv.CellClick
        ' Header clicks are ignored. A row click keeps its 資料流水號 for 刪除選中的明細_bt.
        If e.RowIndex = -1 Then Exit Sub
        選擇_tb.Text = 出庫明細_dgv.Rows(e.RowIndex).Cells("資料流水號").Value.ToString
        品名1_tb.Text = 出庫明細_dgv.Rows(e.RowIndex).Cells(表頭(12)).Value.ToString
        PA2 = 出庫明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
        圖片顯示()
    End Sub

    Private Sub 出庫單據_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 出庫單據_dgv.CellClick
        ' Opening an existing order sets the combos' text from the row and clears the detail
        ' selection before the details reload.
        If e.RowIndex = -1 Then Exit Sub
        領料單號_tb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(47)).Value.ToString
        倉儲單號1_tb.Text = 領料單號_tb.Text
        當前倉庫_cb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(84)).Value.ToString
        使用工地_cb.Text = 出庫單據_dgv.Rows(e.RowIndex).Cells(表頭(75)).Value.ToString
        選擇_tb.Text = ""
        品名1_tb.Text = ""
        Set_清單2()
    End Sub

    Private Sub 申請數_nud_TextChanged(sender As Object, e As EventArgs) Handles 申請數_nud.TextChanged
        ' Example: with 可申請_tb at "8", a value of 10 shows the message with 8 inside it and resets
        ' to 0. An empty 可申請_tb counts as 0, so any positive value is refused.
        If 申請數_nud.Value > Val(可申請_tb.Text) Then
            MsgBox(對話框(1) & 可申請_tb.Text & 對話框(2))
            申請數_nud.Value = 0
        End If
    End Sub

    ''' <summary>Adds the chosen part (or every ticked row in batch mode) to the open requisition.</summary>
    Private Sub 選定內容加入領料單_bt_Click(sender As Object, e As EventArgs) Handles 選定內容加入領料單_bt.Click
        If 領料單號_tb.Text = "" Then
            MsgBox(對話框(5))
            Exit Sub
        End If
        Dim 工地 As String = 使用工地編號()
        ' Single mode adds the part shown in 倉儲單號_tb with the 申請數_nud value. Batch mode adds every
        ' ticked row with its own 申請數.
        If 批量操作_ch.Checked = False Then
            If 申請數_nud.Value = 0 Then
                ' A zero quantity is refused with 對話框(14) only in single mode. Batch mode adds
                ' ticked rows as they are.
                MsgBox(對話框(14))
            Else
                領料明細新增(倉儲單號_tb.Text, 申請數_nud.Value, 工地)
            End If
        Else
            For I As Integer = 0 To 庫存_dgv.Rows.Count - 1
                資料數 = 庫存_dgv.Rows.Count
                MyModule1.進度條()
                ' Each ticked row becomes one line. A part already on the requisition is skipped
                ' inside 領料明細新增.
                If 庫存_dgv.Rows(I).Cells(表頭(44)).Value = True Then
                    領料明細新增(庫存_dgv.Rows(I).Cells(表頭(77)).Value.ToString, 庫存_dgv.Rows(I).Cells(表頭(83)).Value, 工地)
                End If
            Next
        End If
        PA10 = ""
        ' Both grids reload so the stock and the requisition lines show the additions.
        Set_清單()
        Set_清單2()
        HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub

    ''' <summary>One line per part and requisition: a part already on it is skipped.</summary>
    Private Sub 領料明細新增(ByVal 料號 As String, ByVal 數量 As Object, ByVal 工地 As String)
        PA1 = 領料單號_tb.Text
        PA2 = 料號
        ' PA1 and PA2 identify the requisition and the part for the duplicate check.
        SQL_倉儲明細表_確認單據是否申請()
        Dim 已申請 As Boolean = dr.Read()
        conn.Close()
        ' Example: adding the same part twice to one requisition writes one line, because the
        ' second call returns here.
        If 已申請 Then Exit Sub
        新增領料流水號()
        PA2 = 料號
        ' ESTR from 新增領料流水號 becomes the new line's serial. PA2 to PA8 are all assigned just before
        ' the insert.
        PA3 = ESTR
        PA4 = 領料單號_tb.Text
        PA5 = 倉級_tb.Text
        PA6 = 倉名編號_tb.Text
        PA7 = 數量
        PA8 = 工地
        SQL_倉儲系統管理.SQL_倉儲領料申請_倉儲明細表_新增()
        conn.Close()
    End Sub

    Private Sub 圖片檔1_pb_Click(sender As Object, e As EventArgs) Handles 圖片檔1_pb.Click
        ' With no picture there is nothing to enlarge.
        If IsNothing(圖片檔1_pb.Image) Then Exit Sub
        圖片傳遞 = 圖片檔1_pb.Image
        圖片放大視窗.ShowDialog()
    End Sub

    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        ' Refresh reloads the stock and order lists but not the detail grid.
        Set_清單()
        格式控制1()
        Set_清單1()
    End Sub

    Private Sub 查詢_tsm_Click(sender As Object, e As EventArgs) Handles 查詢_tsm.Click
        ' A cancelled InputBox returns an empty string, so the list reloads with an empty search.
        PA = InputBox(對話框(3))
        查詢字 = PA
        Set_清單()
        查詢字 = ""
        ' PA and 查詢字 are cleared, so the search applies to this one reload only.
        PA = ""
    End Sub

    Private Sub 小間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        ' Each spacing box acts like a radio button: it ticks itself, unticks the other two, saves
        ' the choice through MyModule1 and reloads its grid.
        MyModule1.間距設定存檔_1()
        Set_清單()
    End Sub
    Private Sub 中間距_ch_Click(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Set_清單()
    End Sub
    Private Sub 大間距_ch_Click(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_清單()
    End Sub
    Private Sub 小間距1_ch_Click(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        ' The second spacing set controls the detail grid, so these handlers reload with Set_清單2.
        MyModule1.間距設定存檔_4()
        Set_清單2()
    End Sub
    Private Sub 中間距1_ch_Click(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        MyModule1.間距設定存檔_5()
        Set_清單2()
    End Sub
    Private Sub 大間距1_ch_Click(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        MyModule1.間距設定存檔_6()
        Set_清單2()
    End Sub
End Class
