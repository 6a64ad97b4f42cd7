' Fills the grids of a contract quotation review form from database queries and sets their
' columns, widths, formats, visibility and read-only state. Each loader follows the same order:
' clear its bound DataSet, set query inputs such as PA, call an SQL_ routine, fill through the
' shared da adapter, bind the first table and close the shared conn. The coefficient combo column
' reads through the shared dr reader instead. The flag 啟動運算 is set before the automatic
' calculation routines run, and the saved row positions in DGV位置1 and DGV位置2 are restored after
' each reload.
Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

#Region "設定物件"
    ''' <summary>
    ''' Loads the quotation coefficient grid. Columns 0 and 1 are hidden and columns 2 to 4 are
    ''' read-only.
    ''' </summary>
    Private Sub Set_合約報價係數()
        ' The handle is made before binding, as in Set_合約報價明細表.
        If Not 報價係數_dgv.IsHandleCreated Then 報價係數_dgv.Handle.ToString()
        報價係數_dgv.DataSource = Nothing
        ' Clearing removes the old rows from ds16. Without it, Fill would add the new rows to
        ' them.
        ds16.Clear()
        報價係數_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價係數_dgv.ColumnHeadersHeight = 25
        報價係數_dgv.AllowUserToAddRows = False
        SQL_合約報價係數()
        da.Fill(ds16)
        報價係數_dgv.DataSource = ds16.Tables(0)
        ' Fill leaves a connection open if it was already open, so the shared connection is closed
        ' here.
        conn.Close()

        報價係數_dgv.Columns(0).Visible = False
        報價係數_dgv.Columns(1).Visible = False
        報價係數_dgv.Columns(2).FillWeight = 80
        報價係數_dgv.Columns(3).FillWeight = 40
        報價係數_dgv.Columns(4).FillWeight = 30
        報價係數_dgv.Columns(3).DefaultCellStyle.Format = "#,##0"
        報價係數_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        報價係數_dgv.Columns(2).ReadOnly = True
        報價係數_dgv.Columns(3).ReadOnly = True
        報價係數_dgv.Columns(4).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Loads the quotation summary grid. Row height and wrapping are set before binding, so the
    ''' bound rows use them.
    ''' </summary>
    Private Sub Set_合約報價總表()
        ' The handle is made before binding, as in Set_合約報價明細表.
        If Not 報價總表_dgv.IsHandleCreated Then 報價總表_dgv.Handle.ToString()
        報價總表_dgv.DataSource = Nothing
        ds15.Clear()
        報價總表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價總表_dgv.ColumnHeadersHeight = 40
        報價總表_dgv.AllowUserToAddRows = False
        報價總表_dgv.RowTemplate.Height = 45
        報價總表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' 啟動運算 is off while the grid is filled and formatted. It is set on again just before
        ' 報價總表_dgv_自動計算 runs.
        SQL_合約報價總表()
        啟動運算 = False
        da.Fill(ds15)
        報價總表_dgv.DataSource = ds15.Tables(0)
        conn.Close()

        報價總表_dgv.Columns(0).Visible = False
        報價總表_dgv.Columns(8).Visible = False
        報價總表_dgv.Columns(0).FillWeight = 50
        報價總表_dgv.Columns(1).FillWeight = 50
        報價總表_dgv.Columns(2).FillWeight = 210
        報價總表_dgv.Columns(3).FillWeight = 50
        報價總表_dgv.Columns(4).FillWeight = 50
        報價總表_dgv.Columns(5).FillWeight = 80
        報價總表_dgv.Columns(6).FillWeight = 80
        報價總表_dgv.Columns(7).FillWeight = 90
        報價總表_dgv.Columns(9).FillWeight = 50

        ' Columns 4 to 6 show grouped whole numbers, so 1234567.8 displays as 1,234,568.
        For i As Integer = 4 To 6
            報價總表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
        Next

        For i As Integer = 4 To 6
            報價總表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        ' Only headers 0 to 7 are centred. Column 8 is hidden, and column 9 keeps its default
        ' alignment.
        For i As Integer = 0 To 7
            報價總表_dgv.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        報價總表_dgv.Columns(1).ReadOnly = True
        報價總表_dgv.Columns(2).ReadOnly = True
        報價總表_dgv.Columns(6).ReadOnly = True
        報價總表_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        啟動運算 = True
        報價總表_dgv_自動計算()
        ' Keeps the saved row index within the new row count. With 5 rows, a stored 7 becomes 4.
        If DGV位置1.Value >= 報價總表_dgv.Rows.Count Then
            DGV位置1.Value = 報價總表_dgv.Rows.Count - 1
        End If

        ' The cursor goes to column 1 because column 0 is hidden, and the grid refuses an
        ' invisible current cell. Row 0 is left to the grid's default.
        If DGV位置1.Value > 0 Then
            報價總表_dgv.CurrentCell = 報價總表_dgv.Rows(DGV位置1.Value).Cells(1)
        End If

    End Sub

    ''' <summary>
    ''' Sets widths by column index, so it depends on the bound table's column order. Set_合約報價明細表
    ''' calls it right after binding.
    ''' </summary>
    Private Sub Set_合約報價明細表格式()
        報價明細表_dgv.Columns(0).FillWeight = 45
        報價明細表_dgv.Columns(1).FillWeight = 45
        報價明細表_dgv.Columns(2).FillWeight = 200
        報價明細表_dgv.Columns(3).FillWeight = 45
        報價明細表_dgv.Columns(4).FillWeight = 45
        報價明細表_dgv.Columns(5).FillWeight = 100
        報價明細表_dgv.Columns(6).FillWeight = 100
        報價明細表_dgv.Columns(7).FillWeight = 70
        報價明細表_dgv.Columns(8).FillWeight = 50
        報價明細表_dgv.Columns(34).FillWeight = 80
        報價明細表_dgv.Columns(33).FillWeight = 40
        報價明細表_dgv.Columns(42).FillWeight = 20
        報價明細表_dgv.Columns(43).FillWeight = 20
        報價明細表_dgv.Columns(44).FillWeight = 20
        報價明細表_dgv.Columns(45).FillWeight = 20
        報價明細表_dgv.Columns(46).FillWeight = 20
        報價明細表_dgv.Columns(47).FillWeight = 20
        報價明細表_dgv.Columns(48).FillWeight = 20
        報價明細表_dgv.Columns(49).FillWeight = 20
        報價明細表_dgv.Columns(50).FillWeight = 20
        ' Column S is wider when the profit view is on.
        If 利潤表_ch.Checked = False Then
            報價明細表_dgv.Columns("S").FillWeight = 20
        Else
            報價明細表_dgv.Columns("S").FillWeight = 40
        End If
    End Sub

    Private Sub Set_合約報價明細表()
        ' Mono generates a bound list's columns again when its handle is made (its page first shown),
        ' which would undo the formatting below and give 材料係數 to 係數, so the handle is made first.
        If Not 報價明細表_dgv.IsHandleCreated Then 報價明細表_dgv.Handle.ToString()
        報價明細表_dgv.DataSource = Nothing
        ' Each reload inserts the 係數 combo column again, and clearing the data source does not
        ' remove an added column. Removing it first keeps a single 係數 column.
        If 報價明細表_dgv.Columns.Contains("係數") Then 報價明細表_dgv.Columns.Remove("係數")
        ds14.Clear()
        報價明細表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價明細表_dgv.ColumnHeadersHeight = 40
        報價明細表_dgv.AllowUserToAddRows = False
        報價明細表_dgv.RowTemplate.Height = 45
        報價明細表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' The contract number is placed in PA before the query routine that follows.
        PA = 合約編號_tb.Text
        SQL_合約報價明細表()
        da.Fill(ds14)
        報價明細表_dgv.DataSource = ds14.Tables(0)
        Set_合約報價明細表格式()
        ' The combo column is added after the widths are set, so 報價明細表格式's fixed indexes still
        ' point at bound columns.
        Set_報價係數_dgv_下拉式清單1()

        For i As Integer = 4 To 6
            報價明細表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
        Next

        For i As Integer = 9 To 17
            報價明細表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
        Next

        報價明細表_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.00"

        For i As Integer = 3 To 6
            報價明細表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        For i As Integer = 8 To 17
            報價明細表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        ' Columns 10 to 12 and 14 to 16 are shaded. These are among the columns set read-only
        ' further down.
        For i As Integer = 10 To 12
            報價明細表_dgv.Columns(i).DefaultCellStyle.BackColor = Color.MistyRose
        Next

        For i As Integer = 14 To 16
            報價明細表_dgv.Columns(i).DefaultCellStyle.BackColor = Color.MistyRose
        Next

        ' Hides bound columns 18 to 58. The profit helpers below then show column 33 again when
        ' needed.
        For i As Integer = 18 To 58
            報價明細表_dgv.Columns(i).Visible = False
        Next

        ' The profit columns are switched only after the formats are set, and after 18 to 58 are
        ' hidden, so that 33 can show. The helper does nothing when there are no rows.
        If 利潤表_ch.Checked = True Then
            Set_報價明細表_dgv_利潤表開啟()
        Else
            Set_報價明細表_dgv_利潤表關閉()
        End If

        報價明細表_dgv.Columns(0).Visible = False
        報價明細表_dgv.PerformLayout()
        報價明細表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        報價明細表_dgv.Columns(1).ReadOnly = True
        報價明細表_dgv.Columns(2).ReadOnly = True
        報價明細表_dgv.Columns(4).ReadOnly = True
        報價明細表_dgv.Columns(5).ReadOnly = True
        報價明細表_dgv.Columns(6).ReadOnly = True
        報價明細表_dgv.Columns(10).ReadOnly = True
        報價明細表_dgv.Columns(11).ReadOnly = True
        報價明細表_dgv.Columns(12).ReadOnly = True
        報價明細表_dgv.Columns(14).ReadOnly = True
        報價明細表_dgv.Columns(15).ReadOnly = True
        報價明細表_dgv.Columns(16).ReadOnly = True
        報價明細表_dgv.Columns(17).ReadOnly = True

        報價明細表_dgv_物料顯示()
        啟動運算 = True
        報價明細表_dgv_自動計算()
        ' Uses the same clamp and column-1 placement as the summary grid, with DGV位置2.
        If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then
            DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
        End If

        If DGV位置2.Value > 0 Then
            報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(DGV位置2.Value).Cells(1)
        End If

    End Sub

    ''' <summary>
    ''' Builds a combo column bound to 材料係數, whose choices are the 項目 values read row by row from
    ''' dr. Its Name 係數 is what Set_合約報價明細表 looks for and removes on reload.
    ''' </summary>
    Private Sub Set_報價係數_dgv_下拉式清單1()
        Dim C_Item1 As New DataGridViewComboBoxColumn With {.FillWeight = 80, .DataPropertyName = "材料係數"}
        SQL_合約報價係數_下拉()

        C_Item1.Items.Clear()

        ' Reads until the reader has no more rows, then closes the shared connection.
        While dr.Read = True
            C_Item1.Items.Add(dr("項目"))
        End While
        conn.Close()
        C_Item1.HeaderText = "係數"
        C_Item1.Name = "係數"
        報價明細表_dgv.Columns.Insert(59, C_Item1)
    End Sub

    ''' <summary>
    ''' Hides profit columns 8 to 17 and 33 and unchecks 利潤表_ch. With no rows it changes nothing, so
    ''' the columns keep whatever visibility they had.
    ''' </summary>
    Private Sub Set_報價明細表_dgv_利潤表關閉()
        If 報價明細表_dgv.Rows.Count > 0 Then
            利潤表_ch.Checked = False

            For i As Integer = 8 To 17
                報價明細表_dgv.Columns(i).Visible = False
            Next

            報價明細表_dgv.Columns(33).Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Shows columns 8, 17 and 33 and hides 43 to 50. Columns 9 to 12 follow 工資_ch, and 13 to 16
    ''' follow 材料_ch. For example, with 工資 on and 材料 off, 9 to 12 show and 13 to 16 stay hidden.
    ''' </summary>
    Private Sub Set_報價明細表_dgv_利潤表開啟()
        If 報價明細表_dgv.Rows.Count > 0 Then
            For i As Integer = 43 To 50
                報價明細表_dgv.Columns(i).Visible = False
            Next

            報價明細表_dgv.Columns(8).Visible = True
            報價明細表_dgv.Columns(17).Visible = True
            報價明細表_dgv.Columns(33).Visible = True
            利潤表_ch.Checked = True

            If 工資_ch.Checked = True Then
                For i As Integer = 9 To 12
                    報價明細表_dgv.Columns(i).Visible = True
                Next
            Else
                For i As Integer = 9 To 12
                    報價明細表_dgv.Columns(i).Visible = False
                Next
            End If

            If 材料_ch.Checked = True Then
                For i As Integer = 13 To 16
                    報價明細表_dgv.Columns(i).Visible = True
                Next
            Else
                For i As Integer = 13 To 16
                    報價明細表_dgv.Columns(i).Visible = False
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the template grid from ds12 with the same clear, fill, bind and close steps, and sets
    ''' no column formatting.
    ''' </summary>
    Private Sub Set_合約範例()
        範例文本_dgv.DataSource = Nothing
        ds12.Clear()
        範例文本_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        範例文本_dgv.ColumnHeadersHeight = 25
        範例文本_dgv.AllowUserToAddRows = False
        SQL_合約清單_範本()
        da.Fill(ds12)
        範例文本_dgv.DataSource = ds12.Tables(0)
        conn.Close()


    End Sub

    ''' <summary>
    ''' Loads the contract list. The keyword, contract number and the text of 工程期1_ch go into PA,
    ''' PA46 and PA47 before the query routine.
    ''' </summary>
    Private Sub Set_合約清單()
        合約_dgv.DataSource = Nothing
        ds6.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        SQL_合約清單_報價放行用()
        da.Fill(ds6)
        合約_dgv.DataSource = ds6.Tables(0)
        conn.Close()

        合約_dgv.Columns(0).FillWeight = 130
        合約_dgv.Columns("工程名稱_中").FillWeight = 280
        合約_dgv.Columns("簽回").FillWeight = 40

        ' Hides columns 1 to 31. Whether 工程名稱_中 shows is decided afterwards by 放大, whatever its
        ' index.
        For i As Integer = 1 To 31
            合約_dgv.Columns(i).Visible = False
        Next

        ' Replaces database nulls in 合約停止 and 簽回 with False. Because the grid is bound, the change
        ' is written into ds6's rows.
        For i As Integer = 0 To 合約_dgv.Rows.Count - 1

            If IsDBNull(合約_dgv("合約停止", i).Value) Then
                合約_dgv("合約停止", i).Value = False
            End If

            If IsDBNull(合約_dgv("簽回", i).Value) Then
                合約_dgv("簽回", i).Value = False
            End If

        Next

        If 放大 = True Then
            合約_dgv.Columns("工程名稱_中").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
        End If
        合約_dgv.PerformLayout()

    End Sub

    ''' <summary>
    ''' Loads the trial calculation control grid and rebuilds the header labels in 合約試算表頭.
    ''' </summary>
    Private Sub Set_合約試算控制表_查詢()
        試算控制表_dgv.DataSource = Nothing
        ds5.Clear()
        試算控制表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        試算控制表_dgv.ColumnHeadersHeight = 25
        試算控制表_dgv.AllowUserToAddRows = False
        SQL_合約試算控制表_查詢()
        da.Fill(ds5)
        試算控制表_dgv.DataSource = ds5.Tables(0)
        conn.Close()

        ' Every slot from 0 to 40 starts as its number followed by a dot, for example 5 becomes
        ' "5.".
        For i As Integer = 0 To 40
            合約試算表頭(i) = CStr(i) & "."
        Next

        If 試算控制表_dgv.Rows.Count > 0 Then

            ' Row i's 樓層/迴路 text fills slot i+1. With 3 rows, slots 1 to 3 are replaced, and slot
            ' 0 and slots 4 to 40 keep their numbered defaults.
            For i As Integer = 0 To 試算控制表_dgv.Rows.Count - 1
                合約試算表頭(i + 1) = 試算控制表_dgv("樓層/迴路", i).Value.ToString
            Next

        End If

        ' Set_試算明細表 is called only after the header array has been rebuilt.
        Set_試算明細表()

    End Sub

#End Region

End Class
