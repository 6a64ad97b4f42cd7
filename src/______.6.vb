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
        Dim DGVCrBr As DGV進度條.DataGridViewProgressColumn = New DGV進度條.DataGridViewProgressColumn()
        With DGVCrBr
            .Width = 30
            .DataPropertyName = 表頭(82)
        End With
        DGVCrBr.HeaderText = 表頭(82)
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
        Dim objDataSet As DataSet = New DataSet()
        出庫明細_dgv.DataSource = Nothing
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
                PA3 = .Item(表頭(13)).Value
            End With


            ' One header query and one value query run per detail row, so load time grows with the
            ' number of rows.
            SQL_跨介面共用.SQL_規格庫抬頭讀取()
            ' With no row returned, AAA1 to AAA8 keep the labels from the previous row or an
            ' earlier call.
            If dr.Read() Then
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
        While dr.Read()
            當前倉庫_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
    End Sub
    Private Sub 使用工地_cb_下拉表單資料載入()
        ' Same clear-then-fill pattern as the warehouse list, also reading the 倉名 column.
        SQL_跨介面共用.SQL_倉儲領料申請_使用工地()
        使用工地_cb.Items.Clear()
        While dr.Read()
            使用工地_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
    End Sub
End Class
