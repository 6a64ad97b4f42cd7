Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 41 header labels, indexes 0 to 40. Set_合約試算控制表_查詢 fills them and Set_試算明細表 uses
    ''' indexes 1 to 40 as the headers of trial-sheet columns 3 to 42, so index 0 is never shown.
    ''' </summary>
    Dim 合約試算表頭(40) As String

#Region "設定物件"
    ''' <summary>
    ''' Reloads the contract list. It clears the grid, fills ds6 from the list query using the
    ''' keyword and first number part, and binds the table. It then narrows the rows to the chosen
    ''' phase, hides most columns and turns empty check flags into False.
    ''' </summary>
    Private Sub Set_合約清單()
        合約_dgv.DataSource = Nothing
        ' ds6 is reused across loads, so it is emptied before Fill; otherwise the new query's rows
        ' would be added to those of the previous search.
        ds6.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False
        ' PA and PA46 are shared fields that the list query reads, so they must be set before the
        ' SQL_ call and before Fill.
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        ' da and conn are shared members used by every loader here. The order is always: set the
        ' parameters, call the SQL_ routine, Fill, then close conn.
        SQL_業務系統管理.SQL_合約清單_報價用()
        da.Fill(ds6)
        合約_dgv.DataSource = ds6.Tables(0)
        ' The connection is closed as soon as the rows are in the DataSet; the grid works on the
        ' in-memory table from here on.
        conn.Close()
        ' 工程期1_ch narrows the list to one project phase.
        ds6.Tables(0).DefaultView.RowFilter = If(工程期1_ch.Text = "", "", "工程期 = '" & 工程期1_ch.Text.Replace("'", "''") & "'")
        合約_dgv.Columns(0).FillWeight = 130
        合約_dgv.Columns("工程名稱_中").FillWeight = 280
        ' Columns 1 to 38 are hidden, which leaves column 0 and any column past 38 visible. 工程名稱_中
        ' is switched separately below, following the 放大 width toggle.
        For X = 1 To 38
            合約_dgv.Columns(X).Visible = False
        Next
        ' DBNull in the three check columns is replaced by False in the bound table, so the cells
        ' show as unchecked. Code that tests these cells never meets a null.
        For X = 0 To 合約_dgv.Rows.Count - 1
            If IsDBNull(合約_dgv.Item("停止", X).Value) Then 合約_dgv.Item("停止", X).Value = False
            If IsDBNull(合約_dgv.Item("簽回", X).Value) Then 合約_dgv.Item("簽回", X).Value = False
            If IsDBNull(合約_dgv.Item("審核通過", X).Value) Then 合約_dgv.Item("審核通過", X).Value = False
        Next
        合約_dgv.Columns("工程名稱_中").Visible = 放大
        合約_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Binds stage 1 to ds7. 合約明細讀取 sets PA to the contract number and PA1 to "1" before calling
    ''' this, and the shared loader reads them.
    ''' </summary>
    Private Sub Set_合約明細1()
        Set_合約明細(第1期_dgv, ds7)
    End Sub

    ''' <summary>
    ''' Binds stage 2 to ds8; PA1 is "2" when 合約明細讀取 calls it.
    ''' </summary>
    Private Sub Set_合約明細2()
        Set_合約明細(第2期_dgv, ds8)
    End Sub

    ''' <summary>
    ''' Binds stage 3 to ds9; PA1 is "3" when 合約明細讀取 calls it.
    ''' </summary>
    Private Sub Set_合約明細3()
        Set_合約明細(第3期_dgv, ds9)
    End Sub

    ''' <summary>
    ''' Binds stage 4 to ds10; PA1 is "4" when 合約明細讀取 calls it.
    ''' </summary>
    Private Sub Set_合約明細4()
        Set_合約明細(第4期_dgv, ds10)
    End Sub

    ''' <summary>
    ''' Loads the coefficients of the contract in PA into ds16. Callers set PA first: to the
    ''' contract number, or to "範本" to show the template. 報價明細表_dgv_自動計算 looks up "項目" and "係數" in
    ''' 報價係數_dgv, so reloading this table changes the prices it computes.
    ''' </summary>
    Private Sub Set_合約報價係數()
        報價係數_dgv.DataSource = Nothing
        ' ds16 is emptied first so a reload replaces the coefficient rows rather than adding to
        ' them.
        ds16.Clear()
        報價係數_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價係數_dgv.ColumnHeadersHeight = 25
        報價係數_dgv.AllowUserToAddRows = False
        ' PA is not set here; the coefficient query uses whatever contract the caller placed in
        ' PA.
        SQL_業務系統管理.SQL_合約報價係數()
        ' Both coefficient grids are bound to the same DataTable, so they always show the same
        ' rows.
        da.Fill(ds16)
        報價係數_dgv.DataSource = ds16.Tables(0)
        報價係數1_dgv.DataSource = ds16.Tables(0)
        ' The connection closes once ds16 holds the rows.
        conn.Close()
        ' Both grids get the same layout: columns 0 and 1 hidden and column 3 right-aligned as
        ' "#,##0.##" (1234.5 shows as "1,234.5"). Both grids are read-only, so coefficients change
        ' only through the add, modify and delete buttons.
        For Each 清單 As DataGridView In {報價係數_dgv, 報價係數1_dgv}
            清單.Columns(0).Visible = False
            清單.Columns(1).Visible = False
            清單.Columns(2).FillWeight = 80
            清單.Columns(3).FillWeight = 40
            清單.Columns(4).FillWeight = 30
            清單.Columns(3).DefaultCellStyle.Format = "#,##0.##"
            清單.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            清單.ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Reloads the summary rows of the contract in PA into ds15. It lays out ten weighted columns,
    ''' recalculates the summary and then restores the saved row position.
    ''' </summary>
    Private Sub Set_合約報價總表()
        報價總表_dgv.DataSource = Nothing
        ' ds15 is emptied so the summary rows of the previous contract do not remain in the table.
        ds15.Clear()
        報價總表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價總表_dgv.ColumnHeadersHeight = 40
        報價總表_dgv.AllowUserToAddRows = False
        報價總表_dgv.RowTemplate.Height = 45
        報價總表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' The summary query reads the contract from PA, which the caller must set first.
        SQL_業務系統管理.SQL_合約報價總表()
        啟動運算 = False
        ' 啟動運算 stays False while the table fills and is bound. It is set True only after the
        ' layout, just before the summary is recalculated, so code that checks the flag sees a
        ' half-built grid as not ready.
        da.Fill(ds15)
        報價總表_dgv.DataSource = ds15.Tables(0)
        ' Closed right after Fill; the grid edits the in-memory table.
        conn.Close()
        報價總表_dgv.Columns(0).Visible = False
        報價總表_dgv.Columns(8).Visible = False
        ' Fill weights for columns 0 to 9 in order. The loop below indexes columns directly, so
        ' the query must return at least ten columns.
        Dim 寬() As Integer = {50, 50, 210, 50, 50, 80, 80, 90, 50, 50}
        For i As Integer = 0 To 9
            報價總表_dgv.Columns(i).FillWeight = 寬(i)
            報價總表_dgv.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        ' Columns 4 to 6 show whole numbers with separators, right-aligned: 12345.6 shows as
        ' "12,346".
        For i As Integer = 4 To 6
            報價總表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
            報價總表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        報價總表_dgv.Columns(1).ReadOnly = True
        報價總表_dgv.Columns(2).ReadOnly = True
        報價總表_dgv.Columns(6).ReadOnly = True
        報價總表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        啟動運算 = True
        報價總表_dgv_自動計算()
        ' DGV位置1 keeps the last selected row. If the table now has fewer rows it is pulled down to
        ' the last index, so with 3 rows a saved 7 becomes 2.
        If DGV位置1.Value >= 報價總表_dgv.Rows.Count Then DGV位置1.Value = 報價總表_dgv.Rows.Count - 1
        ' Only positions above 0 move the current cell; row 0, or an empty grid (position -1),
        ' keeps the current cell chosen by binding.
        If DGV位置1.Value > 0 Then 報價總表_dgv.CurrentCell = 報價總表_dgv.Rows(DGV位置1.Value).Cells(1)
    End Sub

    ''' <summary>
    ''' Sets the detail grid's column widths by position. It must run after binding, because it
    ''' indexes columns 0 to 8, 33, 34 and 42 to 50 of the bound table.
    ''' </summary>
    Private Sub Set_合約報價明細表格式()
        ' Weights for columns 0 to 8, taken in order.
        Dim 寬() As Integer = {45, 45, 200, 45, 45, 100, 100, 70, 50}
        For i As Integer = 0 To 8
            報價明細表_dgv.Columns(i).FillWeight = 寬(i)
        Next
        報價明細表_dgv.Columns(33).FillWeight = 40
        報價明細表_dgv.Columns(34).FillWeight = 80
        ' Columns 42 to 50 are the narrow columns; 43 to 50 are the D1 to D8 flags that
        ' 規格顯示修改_bt_Click shows and hides.
        For i As Integer = 42 To 50
            報價明細表_dgv.Columns(i).FillWeight = 20
        Next
        報價明細表_dgv.Columns("S").FillWeight = If(利潤表_ch.Checked, 40, 20)
    End Sub

    ''' <summary>
    ''' Builds the "係數" combo column bound to 材料係數 and inserts it at position 59 of the detail grid.
    ''' Its items are a blank entry, each distinct 項目 from the dropdown query, then any 材料係數 already
    ''' stored on a line. It reads ds14, so it must run after the details are filled.
    ''' </summary>
    Private Sub Set_報價係數_dgv_下拉式清單1()
        ' DataPropertyName ties the combo to the 材料係數 field, so choosing an item writes straight
        ' into the bound row.
        Dim C_Item1 As New DataGridViewComboBoxColumn With {.FillWeight = 80, .DataPropertyName = "材料係數", .HeaderText = "係數", .Name = "係數"}
        ' The blank first item lets a line carry no coefficient, which the pricing treats as 100,
        ' meaning at cost.
        C_Item1.Items.Add("")
        ' The dropdown query leaves its rows on the shared reader dr, which is read to the end and
        ' then released by closing conn.
        SQL_業務系統管理.SQL_合約報價係數_下拉()
        ' Items are taken in reader order; repeats of the same 項目 are skipped by the Contains
        ' check.
        While dr.Read = True
            If Not C_Item1.Items.Contains(dr("項目").ToString) Then C_Item1.Items.Add(dr("項目").ToString)
        End While
        ' conn is closed once the reader is exhausted.
        conn.Close()
        ' Values already stored on lines must be in the list, or the combo cell rejects them.
        For Each 行 As DataRow In ds14.Tables(0).Rows
            ' For example, a line holding a name that is no longer in the coefficient list still
            ' gets it as an item, so the line shows its stored value.
            If Not C_Item1.Items.Contains(行("材料係數").ToString) Then C_Item1.Items.Add(行("材料係數").ToString)
        Next
        報價明細表_dgv.Columns.Insert(59, C_Item1)
    End Sub

    ''' <summary>
    ''' Reloads the quotation detail lines of the contract in 合約編號_tb into ds14. It shares the table
    ''' with the summary's link grid, sets formats, read-only columns and the profit view, then
    ''' rebuilds the DESCRIPTION texts and prices before restoring the row position.
    ''' </summary>
    Private Sub Set_合約報價明細表()
        報價明細表_dgv.DataSource = Nothing
        ' The combo column is not part of the table and is inserted again on every load, so the
        ' previous one is removed first to leave a single "係數" column.
        If 報價明細表_dgv.Columns.Contains("係數") Then 報價明細表_dgv.Columns.Remove("係數")
        ' ds14 is emptied so only this contract's lines remain.
        ds14.Clear()
        報價明細表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價明細表_dgv.ColumnHeadersHeight = 40
        報價明細表_dgv.AllowUserToAddRows = False
        報價明細表_dgv.RowTemplate.Height = 45
        報價明細表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' The detail query reads the contract number from PA.
        PA = 合約編號_tb.Text
        ' The query call comes after PA is set and before Fill, following the same sequence as the
        ' other loaders.
        SQL_業務系統管理.SQL_合約報價明細表()
        ' Fill puts the rows into ds14, which is bound to both detail grids below.
        da.Fill(ds14)
        報價明細表_dgv.DataSource = ds14.Tables(0)
        ' The summary editor lists the same detail lines, so a summary row can be linked to one.
        報價明細表1_dgv.DataSource = ds14.Tables(0)
        ' The connection closes once the rows are in ds14.
        conn.Close()
        ' Widths and the combo column need the bound columns, so they follow binding. The combo
        ' goes in at index 59, after all data columns exist.
        Set_合約報價明細表格式()
        ' Set_報價係數_dgv_下拉式清單1 reads ds14, so it comes after Fill.
        Set_報價係數_dgv_下拉式清單1()
        ' Columns 4 to 17 are centered and shown as "#,##0", except column 8 as "#,##0.00": 1234.5
        ' shows as "1,234.50" there and "1,235" elsewhere.
        For i As Integer = 4 To 17
            報價明細表_dgv.Columns(i).DefaultCellStyle.Format = If(i = 8, "#,##0.00", "#,##0")
            報價明細表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        報價明細表_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The tinted columns 10 to 12 and 14 to 16 are among those made read-only below; they hold
        ' values the pricing writes.
        For Each i As Integer In {10, 11, 12, 14, 15, 16}
            報價明細表_dgv.Columns(i).DefaultCellStyle.BackColor = Color.MistyRose
        Next
        ' Columns 18 to 58 hold the hidden working fields. The profit view shows 33 again, and the
        ' D flags (43 to 50) appear only through 規格顯示修改_bt_Click.
        For i As Integer = 18 To 58
            報價明細表_dgv.Columns(i).Visible = False
        Next
        ' Applies the profit view that matches the checkbox. Both routines change nothing when the
        ' grid has no rows.
        If 利潤表_ch.Checked = True Then
            ' With the profit view on, the cost and quote columns are shown according to 工資_ch and
            ' 材料_ch.
            Set_報價明細表_dgv_利潤表開啟()
        Else
            ' With the profit view off, columns 8 to 17 and 33 are hidden.
            Set_報價明細表_dgv_利潤表關閉()
        End If
        報價明細表_dgv.Columns("S").Visible = 啟用批量選擇_ch.Checked
        報價明細表_dgv.Columns(0).Visible = False
        報價明細表_dgv.PerformLayout()
        報價明細表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' These columns are read-only; the pricing and DESCRIPTION routines write them from other
        ' fields.
        For Each i As Integer In {1, 2, 4, 5, 6, 10, 11, 12, 14, 15, 16, 17}
            報價明細表_dgv.Columns(i).ReadOnly = True
        Next
        ' The link grid shows columns 1 to 5 and hides column 0.
        For i As Integer = 0 To 5
            報價明細表1_dgv.Columns(i).Visible = i > 0
        Next
        ' Of the remaining columns only 6 stays visible, so the link list shows six columns at
        ' most.
        For i As Integer = 6 To 報價明細表1_dgv.Columns.Count - 1
            報價明細表1_dgv.Columns(i).Visible = (i = 6)
        Next
        報價明細表1_dgv.PerformLayout()
        報價明細表_dgv_物料顯示()
        啟動運算 = True
        報價明細表_dgv_自動計算()
        ' The saved detail position DGV位置2 is clamped to the last row, as is done for the summary
        ' grid.
        If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
        ' As with the summary, positions of 0 or below leave the current cell as binding set it.
        If DGV位置2.Value > 0 Then 報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(DGV位置2.Value).Cells(1)
    End Sub

    ''' <summary>
    ''' Loads the lines of the contract typed in 合約編號_1_tb into a fresh local DataSet for the copy
    ''' list, so no shared dataset is touched. A screen-only 選擇 column is added for marking lines to
    ''' copy.
    ''' </summary>
    Private Sub Set_合約報價明細表1()
        ' A new DataSet on each call means the previous copy list is simply dropped.
        Dim ds As New DataSet
        報價明細表2_dgv.DataSource = Nothing
        報價明細表2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價明細表2_dgv.ColumnHeadersHeight = 25
        報價明細表2_dgv.AllowUserToAddRows = False
        ' The copy list query reads its source contract from PA.
        PA = 合約編號_1_tb.Text
        ' Here too the query call sits between setting PA and Fill.
        SQL_業務系統管理.SQL_合約報價明細表1()
        ' Fill loads the copy-list rows into the local DataSet.
        da.Fill(ds)
        ' Closed before the 選擇 column is added; that column exists only in memory.
        conn.Close()
        ' 選擇 marks the lines to copy; it lives only on screen.
        ds.Tables(0).Columns.Add("選擇", GetType(Boolean)).DefaultValue = False
        ' Moving 選擇 to position 0 shifts every query column right by one; 報價明細表2_dgv_欄位顯示 counts
        ' its column positions on that basis.
        ds.Tables(0).Columns("選擇").SetOrdinal(0)
        ' DefaultValue is set only after the column is added, so rows already loaded hold DBNull
        ' until this loop sets them to False.
        For Each 行 As DataRow In ds.Tables(0).Rows
            行("選擇") = False
        Next
        報價明細表2_dgv.DataSource = ds.Tables(0)
        報價明細表2_dgv_欄位顯示()
    End Sub

    ''' <summary>
    ''' The copy list shows 選擇, ITEM, DESCRIPTION, UNIT and QTY; 詳細資料_ch adds the prices,
    ''' 詳細資料1_ch the labour and material figures and 詳細資料3_ch the specifications.
    ''' </summary>
    Private Sub 報價明細表2_dgv_欄位顯示()
        ' Leaves at once when the copy list has not been loaded yet, for example when a detail
        ' checkbox is clicked first.
        If 報價明細表2_dgv.Columns.Count = 0 Then Exit Sub
        ' Each column is shown when it lies in 0 to 5, or in a range switched on by a checkbox.
        ' With 詳細資料_ch alone, columns 0 to 7 pass. Every column, 選擇 included, is made read-only;
        ' 全部選擇_bt_Click sets 選擇 from code.
        For i As Integer = 0 To 報價明細表2_dgv.Columns.Count - 1
            報價明細表2_dgv.Columns(i).Visible = (i >= 1 And i <= 5) Or i = 0 Or
                (詳細資料_ch.Checked And (i = 6 Or i = 7)) Or (詳細資料1_ch.Checked And i >= 9 And i <= 18) Or
                (詳細資料3_ch.Checked And i >= 24 And i <= 31)
            報價明細表2_dgv.Columns(i).ReadOnly = True
        Next
        報價明細表2_dgv.Columns(1).Visible = False
        報價明細表2_dgv.Columns(0).FillWeight = 30
        報價明細表2_dgv.Columns(3).FillWeight = 200
        報價明細表2_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Turns the profit view off. With no rows it does nothing and leaves 利潤表_ch as it is.
    ''' </summary>
    Private Sub Set_報價明細表_dgv_利潤表關閉()
        ' Both profit routines work only when there is at least one line.
        If 報價明細表_dgv.Rows.Count > 0 Then
            利潤表_ch.Checked = False
            ' Columns 8 to 17 are the profit, cost and quote columns hidden here, along with 33.
            For i As Integer = 8 To 17
                報價明細表_dgv.Columns(i).Visible = False
            Next
            報價明細表_dgv.Columns(33).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Turns the profit view on. The D1 to D8 flags (43 to 50) are hidden, columns 8, 17 and 33 are
    ''' shown, labour columns 9 to 12 follow 工資_ch and material columns 13 to 16 follow 材料_ch.
    ''' </summary>
    Private Sub Set_報價明細表_dgv_利潤表開啟()
        ' With no lines nothing changes, including the checkbox.
        If 報價明細表_dgv.Rows.Count > 0 Then
            ' Hiding the D flags here means opening the profit view also closes the specification
            ' editor.
            For i As Integer = 43 To 50
                報價明細表_dgv.Columns(i).Visible = False
            Next
            報價明細表_dgv.Columns(8).Visible = True
            報價明細表_dgv.Columns(17).Visible = True
            報價明細表_dgv.Columns(33).Visible = True
            利潤表_ch.Checked = True
            ' Labour columns 9 to 12 appear only while 工資_ch is ticked.
            For i As Integer = 9 To 12
                報價明細表_dgv.Columns(i).Visible = 工資_ch.Checked
            Next
            ' Material columns 13 to 16 appear only while 材料_ch is ticked.
            For i As Integer = 13 To 16
                報價明細表_dgv.Columns(i).Visible = 材料_ch.Checked
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the template list into ds12, clearing it first so the rows are not added twice.
    ''' </summary>
    Private Sub Set_合約範例()
        範例文本_dgv.DataSource = Nothing
        ' Cleared so a reload replaces the previous rows.
        ds12.Clear()
        範例文本_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        範例文本_dgv.ColumnHeadersHeight = 25
        範例文本_dgv.AllowUserToAddRows = False
        ' This query takes no PA value set here.
        SQL_業務系統管理.SQL_合約清單_範本()
        ' Fill puts the template rows into ds12.
        da.Fill(ds12)
        範例文本_dgv.DataSource = ds12.Tables(0)
        ' Closed once ds12 holds the rows.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads the floor/loop list of the trial sheet in 表號_tb. It turns the list into the 40 trial
    ''' column headers and then reloads the trial detail, which depends on both.
    ''' </summary>
    Private Sub Set_合約試算控制表_查詢()
        試算控制表_dgv.DataSource = Nothing
        ' ds5 is emptied so the floors of the previous sheet are dropped.
        ds5.Clear()
        試算控制表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        試算控制表_dgv.ColumnHeadersHeight = 25
        試算控制表_dgv.AllowUserToAddRows = False
        ' The control query reads the contract from PA and the sheet number from PA2.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        SQL_業務系統管理.SQL_合約試算控制表_查詢()
        ' Fill puts the floor rows into ds5.
        da.Fill(ds5)
        試算控制表_dgv.DataSource = ds5.Tables(0)
        ' Closed once ds5 holds the rows.
        conn.Close()
        ' Every header is first reset to its number with a dot ("0." to "40."), so names from a
        ' previously shown sheet do not stay behind.
        For i As Integer = 0 To 40
            合約試算表頭(i) = CStr(i) & "."
        Next
        ' Floor i becomes header i+1, capped at 40. With 3 floors, headers 1 to 3 get their names
        ' and header 4 stays "4.".
        For i As Integer = 0 To Math.Min(試算控制表_dgv.Rows.Count, 40) - 1
            合約試算表頭(i + 1) = 試算控制表_dgv("樓層/迴路", i).Value.ToString
        Next
        ' The detail layout uses the headers and the control grid's row count, so it must be
        ' loaded after them.
        Set_試算明細表()
    End Sub

    ''' <summary>
    ''' Loads the trial detail rows of the current contract and sheet into ds4. It labels columns 3
    ''' to 42 with the floor headers, shows one column per floor, sets the edit mode and runs 試算表計算.
    ''' </summary>
    Private Sub Set_試算明細表()
        試算表_dgv.DataSource = Nothing
        ' ds4 is emptied so only the current sheet's rows remain.
        ds4.Clear()
        試算表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        試算表_dgv.ColumnHeadersHeight = 25
        試算表_dgv.AllowUserToAddRows = False
        ' The detail query reads the contract from PA and the sheet number from PA2.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        SQL_業務系統管理.SQL_合約試算明細表查詢()
        ' Fill puts the detail rows into ds4.
        da.Fill(ds4)
        試算表_dgv.DataSource = ds4.Tables(0)
        ' Closed once ds4 holds the rows.
        conn.Close()
        試算表_dgv.Columns(0).Visible = False
        試算表_dgv.Columns(1).FillWeight = 80
        試算表_dgv.Columns(2).FillWeight = 120
        試算表_dgv.Columns(1).ReadOnly = True
        試算表_dgv.Columns(2).ReadOnly = True
        ' Header i labels column i+2 and that column is shown only when i is within the floor
        ' count. With 3 floors, columns 3, 4 and 5 are visible and 6 to 42 are hidden.
        For i As Integer = 1 To 40
            試算表_dgv.Columns(i + 2).HeaderText = 合約試算表頭(i)
            試算表_dgv.Columns(i + 2).FillWeight = 30
            試算表_dgv.Columns(i + 2).Visible = i <= 試算控制表_dgv.Rows.Count
        Next
        試算表_dgv.PerformLayout()
        試算表_dgv.Columns("Total").ReadOnly = True
        試算表_dgv.Columns("Total").DefaultCellStyle.Format = "#,##0.##"
        試算表_dgv.EditMode = If(使用計算機_ch.Checked, DataGridViewEditMode.EditOnF2, DataGridViewEditMode.EditOnEnter)
        試算表計算()
    End Sub

    ''' <summary>
    ''' Loads the document catalog status into a local DataSet and sets the two weighted columns.
    ''' </summary>
    Private Sub Set_合約文件圖庫資料庫狀態()
        ' A new local DataSet on each call replaces the previous list.
        Dim DS As New DataSet
        圖庫清單_dgv.DataSource = Nothing
        圖庫清單_dgv.ColumnHeadersHeight = 25
        圖庫清單_dgv.AllowUserToAddRows = False
        表頭(165) = "資料庫"
        表頭(166) = "狀態"
        ' 表頭 entries 165 and 166 are filled just before this query runs.
        SQL_工程系統管理.SQL_工程文件資料庫管理查詢()
        ' Fill loads the status rows into the local DataSet.
        da.Fill(DS)
        圖庫清單_dgv.DataSource = DS.Tables(0)
        ' Closed once the rows are loaded.
        conn.Close()
        圖庫清單_dgv.Columns(0).FillWeight = 100
        圖庫清單_dgv.Columns(1).FillWeight = 20
    End Sub

    ''' <summary>
    ''' Loads the BOM control list into a new local DataSet and shows it read-only with two weighted
    ''' columns.
    ''' </summary>
    Private Sub Set_BOM表控制()
        ' A new DataSet on each call replaces the previous list.
        Dim ds As New DataSet
        ' Unbound first, so the grid lets go of the previous table before the new one is bound.
        BOM表控制_dgv.DataSource = Nothing
        ' Header height is fixed for this list.
        BOM表控制_dgv.ColumnHeadersHeight = 25
        ' Rows are added only through the database, not in the grid.
        BOM表控制_dgv.AllowUserToAddRows = False
        ' This query takes no PA value set here.
        SQL_業務系統管理.SQL_BOM表控制查詢()
        ' Fill loads the BOM control rows.
        da.Fill(ds)
        ' The grid is bound to the new table.
        BOM表控制_dgv.DataSource = ds.Tables(0)
        ' Closed once the rows are loaded.
        conn.Close()
        ' Column 0 narrow, column 1 wide.
        BOM表控制_dgv.Columns(0).FillWeight = 40
        ' Column 1 gets four times the weight of column 0.
        BOM表控制_dgv.Columns(1).FillWeight = 160
        ' The whole list is read-only.
        BOM表控制_dgv.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Loads the BOM detail rows the same way and hides 料號原則.
    ''' </summary>
    Private Sub Set_BOM表明細()
        ' A fresh DataSet on each call.
        Dim ds As New DataSet
        ' Unbound first, so the grid lets go of the previous table.
        BOM表明細_dgv.DataSource = Nothing
        ' Header height is fixed for this list.
        BOM表明細_dgv.ColumnHeadersHeight = 25
        ' Rows are added only through the database.
        BOM表明細_dgv.AllowUserToAddRows = False
        ' This query takes no PA value set here.
        SQL_業務系統管理.SQL_BOM表明細查詢()
        ' Fill loads the BOM detail rows.
        da.Fill(ds)
        ' The grid is bound to the new table.
        BOM表明細_dgv.DataSource = ds.Tables(0)
        ' Closed once the rows are loaded.
        conn.Close()
        ' These columns are found by name, so the query must return 項次, 項目 and 料號原則.
        BOM表明細_dgv.Columns("項次").FillWeight = 30
        ' 項目 gets the widest weight.
        BOM表明細_dgv.Columns("項目").FillWeight = 160
        ' 料號原則 stays in the table but is not shown.
        BOM表明細_dgv.Columns("料號原則").Visible = False
        ' The detail list is read-only.
        BOM表明細_dgv.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Loads the material list of the group code in 群組碼_tb. Unlike the other loaders here, it opens
    ''' the connection and prepares the command itself through ConnOpen and CmdSet_For_DGV before
    ''' Fill.
    ''' </summary>
    Private Sub Set_清單1()
        ' A fresh DataSet on each search.
        Dim ds As New DataSet
        物料清單_dgv.DataSource = Nothing
        物料清單_dgv.ColumnHeadersHeight = 25
        物料清單_dgv.AllowUserToAddRows = False
        ' The material query reads the group code from PA1.
        PA1 = 群組碼_tb.Text
        表頭(16) = "單位"
        ' The connection is opened before the query and command are set up.
        Call ConnOpen()
        ' The query comes from the shared cross-screen module.
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單一()
        ' The command is prepared for grid use before Fill.
        Call CmdSet_For_DGV()
        ' Fill loads the material rows.
        da.Fill(ds)
        物料清單_dgv.DataSource = ds.Tables(0)
        ' Closed once the rows are loaded.
        conn.Close()
        物料清單_dgv.Columns(0).Visible = False
        物料清單_dgv.Columns("群組碼").Visible = False
        物料清單_dgv.Columns("料號原則").Visible = False
        ' 圖檔 is hidden only when the query returns it, so a result without that column causes no
        ' error.
        If 物料清單_dgv.Columns.Contains("圖檔") Then 物料清單_dgv.Columns("圖檔").Visible = False
        物料清單_dgv.PerformLayout()
        物料清單_dgv.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Loads the language rows into ds13, clearing it first.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' Cleared so a reload replaces the previous rows.
        ds13.Clear()
        語言_dgv.AllowUserToAddRows = False
        ' The language query comes from the shared cross-screen module.
        SQL_跨介面共用.SQL_系統語言導入()
        ' Fill loads the language rows into ds13.
        da.Fill(ds13)
        語言_dgv.DataSource = ds13.Tables(0)
        ' Closed once ds13 holds the rows.
        conn.Close()
    End Sub

    ''' <summary>Writes the screen's texts in the current language (系統介面語言, 編碼 = 介面).</summary>
    Private Sub 語言轉換讀取()
        ' The language rows are reloaded on each call, so any change to the table shows the next
        ' time this runs.
        Set_語言()
        ' Each row names a control in 控件 and its text in 內容.
        For I = 0 To 語言_dgv.Rows.Count - 1
            ' The name is compared exactly with the form's own name and with control names.
            Dim 控件 As String = 語言_dgv("控件", I).Value.ToString
            ' A row naming the form itself sets the window title.
            If 控件 = Me.Name Then
                ' The form title comes from the 內容 cell of that row.
                Me.Text = 語言_dgv("內容", I).Value.ToString
            Else
                ' Find searches nested containers too (searchAll True). Every match gets the text,
                ' and a name with no match is passed over.
                For Each 物件 As Control In Me.Controls.Find(控件, True)
                    物件.Text = 語言_dgv("內容", I).Value.ToString
                Next
            End If
        Next
    End Sub
#End Region

#Region "計算與存檔"
    ''' <summary>
    ''' Turns a formatted box text into a number by removing separators and percent signs. "1,234"
    ''' gives 1234 and "17 %" gives 17; text that does not start with a number gives 0 through Val.
    ''' </summary>
    Private Function 數值(ByVal 文字 As String) As Double
        ' Trim runs after the replacements, so the space left before a removed "%" goes too.
        Return Val(文字.Replace(",", "").Replace("%", "").Trim)
    End Function

    ''' <summary>
    ''' Builds each line's DESCRIPTION from 品名 and the specifications ticked in D1 to D8 (as
    ''' "label=value" when 詳細資料2_ch is checked). 預設 copies the default flags S1 to S8 once.
    ''' </summary>
    Private Sub 報價明細表_dgv_物料顯示()
        ' Runs over every line; the texts it writes are what the pricing and the Excel export
        ' read.
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            ' Each row is read and written through its cells, so the changes reach the bound
            ' table.
            Dim 行 As DataGridViewRow = 報價明細表_dgv.Rows(i)
            ' A line with no part number has all D flags cleared and keeps its DESCRIPTION as it
            ' is.
            If 行.Cells("料號").Value.ToString = "" Then
                For n As Integer = 1 To 8
                    行.Cells("D" & n).Value = False
                Next
            Else
                ' 預設 "True" copies the default flags S1 to S8 into D1 to D8. 預設 is set False at
                ' the end of every row, so this copy happens only on the first pass after loading.
                If 行.Cells("預設").Value.ToString = "True" Then
                    For n As Integer = 1 To 8
                        行.Cells("D" & n).Value = CBool(行.Cells("S" & n).Value)
                    Next
                End If
                物料規格 = ""
                ' For example, A1 "220V" and A3 "IP65" ticked give "220V、IP65". With 詳細資料2_ch and
                ' labels AA1 "電壓", AA3 "防護" they give "電壓=220V、防護=IP65".
                For n As Integer = 1 To 8
                    ' A flag only counts when its A value is not blank, so a ticked empty
                    ' specification adds nothing.
                    If 行.Cells("A" & n).Value.ToString <> "" And 行.Cells("D" & n).Value.ToString = "True" Then
                        ' The value comes from A1 to A8 and the label from AA1 to AA8.
                        Dim 規格 As String = 行.Cells("A" & n).Value.ToString
                        ' The label form "label=value" is added only while 詳細資料2_ch is ticked.
                        If 詳細資料2_ch.Checked Then 規格 = 行.Cells("AA" & n).Value.ToString & "=" & 規格
                        物料規格 = If(物料規格 = "", 規格, 物料規格 & "、" & 規格)
                    End If
                Next
                行.Cells("DESCRIPTION").Value = 行.Cells("品名").Value.ToString & " " & 物料規格
            End If
            行.Cells("預設").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Prices every line from its costs and the contract's coefficients (工資利潤 for labour, the
    ''' line's 材料係數 for material, 100 = at cost), writes section subtotals into "*" rows and fills
    ''' the estimated cost, quote and margin boxes.
    ''' </summary>
    Private Sub 報價明細表_dgv_自動計算()
        ' Stays 0 when no coefficient row is named 工資利潤, which makes every labour quote 0.
        Dim 工資率 As Double = 0
        ' Reset to 100 for each line, then replaced by the line's coefficient when one matches.
        Dim 材率 As Double
        ' 小計 holds six running sums, one per entry of 欄, between "*" rows.
        Dim 小計(5) As Double
        ' 總 holds four totals: labour cost, labour quote, material cost and material quote.
        Dim 總(3) As Double
        ' The AMOUNT column's name carries the currency suffix 幣別, so it must match the column
        ' names of the loaded table.
        Dim 欄() As String = {"AMOUNT" & 幣別, "利潤", "工資成本後價", "工資報價後價", "材料成本後價", "材料報價後價"}
        ' The first row named 工資利潤 wins; later rows with the same name are ignored.
        For i As Integer = 0 To 報價係數_dgv.Rows.Count - 1
            ' Coefficients are matched by their 項目 name.
            If 報價係數_dgv.Rows(i).Cells("項目").Value.ToString = "工資利潤" Then
                工資率 = Val(報價係數_dgv.Rows(i).Cells("係數").Value.ToString)
                ' Stops at the first match.
                Exit For
            End If
        Next
        ' Worked line: qty 10, labour cost 200, 工資利潤 120 gives labour 2000 cost and 2400 quote.
        ' Material cost 500 at 110 gives 5000 cost and 5500 quote. 利潤 is 900, UNIT PRICE 790 and
        ' AMOUNT 7900.
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            ' Each line is priced through its cells.
            Dim 行 As DataGridViewRow = 報價明細表_dgv.Rows(i)
            ' A 不計 line quotes 0 while its costs still count, so its 利潤 is the negative of its
            ' total cost.
            Dim 不計 As Boolean = 行.Cells("不計").Value.ToString = "True"
            ' QTY is rewritten from 實際數量 on every pass; Val turns a blank into 0.
            Dim 數量 As Double = Val(行.Cells("實際數量").Value.ToString)
            行.Cells("QTY").Value = 數量
            行.Cells("工資成本後價").Value = 數量 * Val(行.Cells("工資成本單價").Value.ToString)
            行.Cells("工資報價單價").Value = If(不計, 0, Val(行.Cells("工資成本單價").Value.ToString) * 工資率 / 100)
            行.Cells("工資報價後價").Value = 行.Cells("工資報價單價").Value * 數量
            行.Cells("材料成本後價").Value = 數量 * Val(行.Cells("材料成本單價").Value.ToString)
            材率 = 100
            ' The line's 材料係數 picks the first coefficient row with that 項目. A blank name, or one
            ' with no match, keeps 100, which means material at cost.
            For i2 As Integer = 0 To 報價係數_dgv.Rows.Count - 1
                ' The blank check stops an empty 材料係數 from matching a coefficient row with an
                ' empty 項目.
                If 行.Cells("材料係數").Value.ToString <> "" And 報價係數_dgv.Rows(i2).Cells("項目").Value.ToString = 行.Cells("材料係數").Value.ToString Then
                    材率 = Val(報價係數_dgv.Rows(i2).Cells("係數").Value.ToString)
                    ' Stops at the first matching coefficient.
                    Exit For
                End If
            Next
            行.Cells("材料報價單價").Value = If(不計, 0, Val(行.Cells("材料成本單價").Value.ToString) * 材率 / 100)
            行.Cells("材料報價後價").Value = 行.Cells("材料報價單價").Value * 數量
            行.Cells("利潤").Value = 行.Cells("材料報價後價").Value + 行.Cells("工資報價後價").Value - 行.Cells("材料成本後價").Value - 行.Cells("工資成本後價").Value
            行.Cells("UNIT PRICE" & 幣別).Value = If(不計, 0, 行.Cells("工資報價單價").Value + 行.Cells("材料報價單價").Value)
            行.Cells("AMOUNT" & 幣別).Value = 行.Cells("UNIT PRICE" & 幣別).Value * 數量
            ' Ordinary lines add into the running sums. A "*" row is priced like any line above,
            ' but its values are then replaced by the subtotals.
            If 行.Cells("ITEM").Value.ToString <> "*" Then
                ' All six 欄 columns are summed from each ordinary line.
                For n As Integer = 0 To 5
                    小計(n) += Val(行.Cells(欄(n)).Value.ToString)
                Next
            Else
                ' A "*" row is the subtotal of the lines since the previous "*" row.
                For n As Integer = 0 To 5
                    行.Cells(欄(n)).Value = 小計(n)
                    小計(n) = 0
                Next
                ' Only "*" rows feed the totals, each rounded by CLng: a subtotal of 2400.5 adds
                ' 2400 and 2401.5 adds 2402. Lines after the last "*" row stay in 小計 and reach
                ' none of the boxes.
                For n As Integer = 0 To 3
                    總(n) += CLng(行.Cells(欄(n + 2)).Value)
                Next
            End If
            ' Zero values in columns 4 to 6 are drawn in white, so they do not show on a white
            ' cell.
            For c As Integer = 4 To 6
                行.Cells(c).Style.ForeColor = If(Val(行.Cells(c).Value.ToString) = 0, Color.White, Color.Black)
            Next
        Next
        預估工資總成本_tb.Text = Format(總(0), "#,##0")
        預估工資總報價_tb.Text = Format(總(1), "#,##0")
        預估材料總成本_tb.Text = Format(總(2), "#,##0")
        預估材料總報價_tb.Text = Format(總(3), "#,##0")
        總成本_tb.Text = Format(總(0) + 總(2), "#,##0")
        總報價_tb.Text = Format(總(1) + 總(3), "#,##0")
        利潤比1_tb.Text = If(總(1) = 0, "0 %", Format(100 * (1 - 總(0) / 總(1)), "#,##0") & " %")
        利潤比2_tb.Text = If(總(3) = 0, "0 %", Format(100 * (1 - 總(2) / 總(3)), "#,##0") & " %")
        利潤比3_tb.Text = If(總(1) + 總(3) = 0, "0 %", Format(100 * (1 - (總(0) + 總(2)) / (總(1) + 總(3))), "#,##0") & " %")
    End Sub

    ''' <summary>Writes every summary row of the grid back to 合約報價總表.</summary>
    Private Sub 報價總表存檔()
        ' Writes every summary row back, passing its values through PA1 to PA10, with 流水號 in PA9
        ' picking the stored row. PA is not set before the loop; the save query uses the contract
        ' already in PA.
        For i As Integer = 0 To 報價總表_dgv.Rows.Count - 1
            ' Each row's cells are read by column name.
            Dim 行 As DataGridViewRow = 報價總表_dgv.Rows(i)
            ' 排序 holds the row's order text; 新增資料1_bt_Click builds it as three digits.
            PA1 = 行.Cells("排序").Value.ToString
            ' ITEM, DESCRIPTION, UNIT and REMARKS pass through unchanged as text.
            PA2 = 行.Cells("ITEM").Value.ToString
            PA3 = 行.Cells("DESCRIPTION").Value.ToString
            PA4 = 行.Cells("UNIT").Value.ToString
            ' QTY is passed as text.
            PA5 = 行.Cells("QTY").Value.ToString
            ' UNIT PRICE and AMOUNT are read with the currency suffix 幣別 in their column names.
            PA6 = 行.Cells("UNIT PRICE" & 幣別).Value.ToString
            ' AMOUNT is passed as text.
            PA7 = 行.Cells("AMOUNT" & 幣別).Value.ToString
            ' REMARKS passes through unchanged.
            PA8 = 行.Cells("REMARKS").Value.ToString
            ' 流水號 picks which stored summary row is updated.
            PA9 = 行.Cells("流水號").Value.ToString
            ' 明細連動 holds the detail line this summary row is linked to.
            PA10 = 行.Cells("明細連動").Value.ToString
            ' Called once per row, so the grid's row count sets the number of saves.
            SQL_業務系統管理.SQL_合約報價總表_存檔()
        Next
        ' Left on the contract number for the steps that callers run next.
        PA = 合約編號_tb.Text
    End Sub

    ''' <summary>Stores the estimated cost, quote and margins shown on the form on the contract.</summary>
    Private Sub 預估利潤存檔()
        ' Nothing is stored without a contract number.
        If 合約編號_tb.Text = "" Then Exit Sub
        ' Eleven figures are parsed back from the formatted boxes, "1,234" to 1234 and "17 %" to
        ' 17. They are passed in a fixed order that the save routine reads by position.
        SQL_業務系統管理.SQL_合約預估利潤存檔(合約編號_tb.Text, {數值(預估工資總成本_tb.Text), 數值(預估工資總報價_tb.Text), 數值(利潤比1_tb.Text), 數值(預估材料總成本_tb.Text),
            數值(預估材料總報價_tb.Text), 數值(利潤比2_tb.Text), 數值(總成本_tb.Text), 數值(總報價_tb.Text), 數值(利潤比3_tb.Text), 數值(利潤比4_tb.Text), 數值(預估利潤_tb.Text)})
    End Sub

    ''' <summary>Next summary serial number ("GS" and nine digits) into PA9.</summary>
    Private Sub 合約報價總表_最後一筆資料()
        ' The query result is read from the shared reader dr.
        SQL_業務系統管理.SQL_合約報價總表_最後一筆資料()
        ' The last 流水號's final nine characters plus one: "GS000000041" gives 42. With no row the
        ' number starts at 1.
        Dim 號 As Long = If(dr.Read, CLng(Val(Microsoft.VisualBasic.Right(dr("流水號").ToString, 9))), 0) + 1
        ' conn is closed only after dr has been read, since the reader needs the open connection.
        conn.Close()
        ' Padded to nine digits, so 42 becomes "GS000000042".
        PA9 = "GS" & Format(號, "000000000")
    End Sub

    ''' <summary>Next coefficient serial number ("GK" and nine digits) into PA9 and 係數流水號_tb.</summary>
    Private Sub 係數流水號()
        ' Same scheme as the summary serial, but for coefficients.
        SQL_業務系統管理.SQL_合約報價係數_最後一筆資料()
        ' With no coefficient row yet the first number is 1, giving "GK000000001".
        Dim 號 As Long = If(dr.Read, CLng(Val(Microsoft.VisualBasic.Right(dr("流水號").ToString, 9))), 0) + 1
        ' Closed after the reader value has been taken.
        conn.Close()
        ' The new serial is shown in 係數流水號_tb too.
        PA9 = "GK" & Format(號, "000000000")
        係數流水號_tb.Text = PA9
    End Sub

    ''' <summary>Writes the five payment-stage grids back to 合約明細表 under 合約編號_tb.</summary>
    Private Sub 合約明細存檔()
        ' All five stages are saved under this contract number.
        PA = 合約編號_tb.Text
        ' Index n is stage n+1, which is also TabControl2's tab order used by 新增資料_bt_Click.
        Dim 清單() As DataGridView = {第1期_dgv, 第2期_dgv, 第3期_dgv, 第4期_dgv, 第5期_dgv}
        ' Stages one to five.
        For n As Integer = 0 To 4
            ' Every line of every stage is saved, changed or not.
            For i As Integer = 0 To 清單(n).Rows.Count - 1
                ' Stage number as text, "1" to "5".
                PA1 = CStr(n + 1)
                ' 細項 and the stage together pick the stored line to update.
                PA2 = 清單(n).Rows(i).Cells("細項").Value.ToString
                ' 內容 is passed as text.
                PA3 = 清單(n).Rows(i).Cells("內容").Value.ToString
                ' Blank 比例 or 金額 cells are saved as 0 through Val.
                NU1 = Val(清單(n).Rows(i).Cells("比例").Value.ToString)
                ' Blank amounts are stored as 0.
                NU2 = Val(清單(n).Rows(i).Cells("金額").Value.ToString)
                ' Only existing lines are updated here; new ones are created by SQL_合約明細新增.
                SQL_業務系統管理.SQL_合約明細修改()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reloads the five stage grids of the current contract. Each loader reads PA1, so it is set
    ''' right before each call.
    ''' </summary>
    Private Sub 合約明細讀取()
        ' The stage loaders read the contract number from PA.
        PA = 合約編號_tb.Text
        ' Each loader reads PA1, so it is set just before each call; reordering these lines would
        ' load the wrong stage.
        PA1 = "1"
        Set_合約明細1()
        PA1 = "2"
        Set_合約明細2()
        PA1 = "3"
        Set_合約明細3()
        PA1 = "4"
        Set_合約明細4()
        PA1 = "5"
        Set_合約明細5()
    End Sub

    ''' <summary>Writes the contract header (合約控制表) of 合約編號_tb, whatever the summary holds.</summary>
    Private Sub 合約表頭存檔()
        ' The contract number read by the header update.
        PA = 合約編號_tb.Text
        PA12 = 合約種類_cb.Text
        PA36 = 客戶名稱_tb.Text
        PA35 = 負責人_A_cb.Text
        PA34 = 工程地點_tb.Text
        PA33 = 客戶地址_tb.Text
        PA32 = 工程名稱_中_tb.Text
        PA31 = 工程名稱_英_tb.Text
        PA30 = 選擇公司_cb.Text
        PA29 = 負責人_B_cb.Text
        PA28 = 我司地址_tb.Text
        ' Numeric box values are assigned to the same PA fields as the texts.
        PA27 = NUD3.Value
        PA26 = 工程款1_nud.Value
        PA25 = 工程款2_nud.Value
        PA24 = 工程款3_nud.Value
        PA23 = 工程款4_nud.Value
        PA22 = 工程款5_nud.Value
        PA21 = 工期_nud.Value
        PA20 = 逾期_bt.Text
        PA19 = 最高扣款_bt.Text
        PA18 = 逾期_英_bt.Text
        PA17 = 最高扣款_英_bt.Text
        PA16 = 減價_bt.Text
        PA15 = 廠區_中文_tb.Text
        PA14 = 頁數_bt.Text
        ' The contract date is passed as "yyyy/MM/dd" text.
        PA13 = Format(立約日期_dtp.Value, "yyyy/MM/dd")
        ' The three editable number parts, 甲方, the date part and the serial, are stored with the
        ' header.
        PA44 = 合約編號2_tb.Text
        PA45 = 合約編號3_tb.Text
        PA46 = 合約編號1_tb.Text
        PA47 = 工程期_ch.Text
        ' The three check flags go into BL1 to BL3.
        BL1 = 合約停止_ch.Checked
        ' Discount ratio and rounding digits come from numeric boxes.
        PA10 = 折讓比例_nud.Value
        PA9 = 歸零位數_nud.Value
        ' Before-tax and after-tax rounding are separate flags.
        BL2 = 稅前歸零_ch.Checked
        BL3 = 稅後歸零_ch.Checked
        ' The first ticked currency in the order 美金, 台幣, 人民幣 wins; with none ticked the currency
        ' is 印尼盾.
        PA11 = If(美金_ch.Checked, "美金", If(台幣_ch.Checked, "台幣", If(人民幣_ch.Checked, "人民幣", "印尼盾")))
        ' The header update runs with all the fields set above.
        SQL_業務系統管理.SQL_合約修改1()
    End Sub
#End Region

#Region "合約表頭"
    ''' <summary>
    ''' A new first number part or a new phase both reload the contract list with the new filter.
    ''' </summary>
    Private Sub 合約編號_cb_SelectedIndexChanged_Handles(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged, 工程期1_ch.SelectedIndexChanged
        ' Both events reload the list with the same routine.
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Reloads the list used by the copy panel.
    ''' </summary>
    Private Sub 合約編號2_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號2_cb.SelectedIndexChanged
        ' The copy panel's list is loaded by Set_合約清單1.
        Set_合約清單1()
    End Sub

    ''' <summary>
    ''' Saves the contract header and payment stages. It checks that all four number parts are
    ''' filled and that the stages total 100 %, creates the contract if its number is new, then
    ''' saves the stages and header under that number.
    ''' </summary>
    Private Sub 存檔_tb_Click(sender As Object, e As EventArgs) Handles 存檔_tb.Click
        ' All four parts are needed to build the number.
        If 合約編號_cb.Text = "" Or 合約編號1_tb.Text = "" Or 合約編號2_tb.Text = "" Or 合約編號3_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "合約號不完整!!", "Nomor kontrak tidak lengkap!!"))
            Exit Sub
        End If
        ' 工程款6_nud holds the stage total; anything but exactly 100 stops the save.
        If 工程款6_nud.Value <> 100 Then
            MsgBox(If(系統語言 = "繁體中文", "工程款估驗 不等於 100%!!", "Penilaian biaya proyek tidak sama dengan 100%!!"))
            Exit Sub
        End If
        ' With parts P, Q, R and S the number becomes "P-Q R-S".
        PA = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text
        ' Looks the number up; its result is read from the shared reader.
        SQL_業務系統管理.SQL_合約查詢()
        ' The lookup result is taken before conn.Close, since the reader needs the open
        ' connection.
        Dim 已有 As Boolean = dr.Read
        conn.Close()
        ' A new number is created first, so the detail and header saves below always have a row to
        ' update.
        If Not 已有 Then
            ' The insert reads the number parts from PA44 to PA46.
            PA44 = 合約編號2_tb.Text
            PA45 = 合約編號3_tb.Text
            PA46 = 合約編號1_tb.Text
            ' Creates the contract row for the new number.
            SQL_業務系統管理.SQL_合約新增()
        End If
        合約編號_tb.Text = PA
        合約明細存檔()
        合約表頭存檔()
        合約_dgv.Enabled = True
        合約編號2_tb.Enabled = False
        合約編號3_tb.Enabled = False
        ' 複製報價 True skips the list reload and the message.
        If 複製報價 = False Then
            ' The list reload shows the saved contract.
            Set_合約清單()
            ' Completion message in the current system language.
            MsgBox(If(系統語言 = "繁體中文", "存檔完成!!", "Arsip selesai!!"))
        End If
    End Sub

    ''' <summary>Starts a new contract whose serial number is typed in by hand.</summary>
    Private Sub 手動輸入_bt_Click(sender As Object, e As EventArgs) Handles 手動輸入_bt.Click
        新合約準備()
        合約編號3_tb.Text = ""
        合約編號3_tb.Focus()
    End Sub

    ''' <summary>Starts a new contract and takes the next serial number of this 甲方 and date.</summary>
    Private Sub 自動讀取_bt_Click(sender As Object, e As EventArgs) Handles 自動讀取_bt.Click
        新合約準備()
        ' The next serial for a 甲方 and date is one more than the largest 約號尾序 found: 1, 2 and 5
        ' give 6, and no rows give 1.
        PA46 = 合約編號1_tb.Text
        ' The date part is the second key of the serial search.
        PA44 = 合約編號2_tb.Text
        ' Serials are read from the shared reader.
        SQL_業務系統管理.SQL_合約約號尾序讀取()
        ' Starts at 0, so with no earlier contract the new serial is 1.
        Dim 尾序 As Double = 0
        ' The reader is read to the end to find the maximum.
        While dr.Read
            尾序 = Math.Max(尾序, Val(dr("約號尾序").ToString))
        End While
        ' Closed once every serial has been read.
        conn.Close()
        合約編號3_tb.Text = CStr(尾序 + 1)
    End Sub

    ''' <summary>
    ''' Clears the form for a new contract. The date part becomes today's "yyMMdd", the quotation
    ''' grids are unbound and their datasets emptied, and the contract list is locked until
    ''' 存檔_tb_Click enables it again.
    ''' </summary>
    Private Sub 新合約準備()
        預設資料1()
        合約編號_tb.Text = ""
        合約編號2_tb.Text = Format(Today, "yyMMdd")
        合約編號2_tb.Enabled = True
        合約編號3_tb.Enabled = True
        合約_dgv.Enabled = False
        報價總表_dgv.DataSource = Nothing
        報價明細表_dgv.DataSource = Nothing
        報價係數_dgv.DataSource = Nothing
        ' The detail, summary and coefficient datasets are emptied so no data of the previous
        ' contract remains.
        ds14.Clear()
        ' The summary dataset is emptied too.
        ds15.Clear()
        ' And the coefficient dataset.
        ds16.Clear()
    End Sub

    ''' <summary>
    ''' Adds a payment line to the stage on the current tab. It saves all stages first, because the
    ''' grids are reloaded afterwards and unsaved edits would be lost.
    ''' </summary>
    Private Sub 新增資料_bt_Click(sender As Object, e As EventArgs) Handles 新增資料_bt.Click
        ' A contract must be open before lines can be added.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "資訊不夠，無法生成明細!!", "Tidak cukup informasi untuk menghasilkan detail!!"))
            Exit Sub
        End If
        ' The stages must still total 100 %.
        If 工程款6_nud.Value <> 100 Then
            MsgBox(If(系統語言 = "繁體中文", "工程款估驗 不等於 100%!!", "Penilaian biaya proyek tidak sama dengan 100%!!"))
            Exit Sub
        End If
        合約明細存檔()
        ' Tab index 0 to 4 matches stages 1 to 5.
        Dim 清單() As DataGridView = {第1期_dgv, 第2期_dgv, 第3期_dgv, 第4期_dgv, 第5期_dgv}
        ' The current tab picks the stage.
        Dim n As Integer = TabControl2.SelectedIndex
        ' A stage can hold at most 10 lines.
        If 清單(n).Rows.Count >= 10 Then
            MsgBox(If(系統語言 = "繁體中文", "合約工期款項細分不可大於10筆!!", "Pembagian pembayaran durasi kontrak tidak boleh lebih dari 10 !!"))
            Exit Sub
        End If
        ' Starts at 0, so the first line of an empty stage gets 細項 1.
        Dim 細項 As Integer = 0
        ' New 細項 is the largest plus one: 1, 2 and 4 give 5.
        For i As Integer = 0 To 清單(n).Rows.Count - 1
            細項 = Math.Max(細項, CInt(Val(清單(n).Rows(i).Cells("細項").Value.ToString)))
        Next
        ' The insert reads the contract, stage and 細項 from PA, PA1 and PA2.
        PA = 合約編號_tb.Text
        PA1 = CStr(n + 1)
        PA2 = CStr(細項 + 1)
        ' Inserts the new line before the reload shows it.
        SQL_業務系統管理.SQL_合約明細新增()
        合約明細讀取()
    End Sub

    ''' <summary>
    ''' Deletes the stage line whose 細項 is in 明細選項_bt.Text from the current tab's stage, after
    ''' saving all stages.
    ''' </summary>
    Private Sub 刪除資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除資料_bt.Click
        ' Both a contract and a chosen line are required.
        If 合約編號_tb.Text = "" Or 明細選項_bt.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇要刪除的資料是哪一筆!!", "Silakan pilih data mana yang akan dihapus terlebih dahulu!!"))
            Exit Sub
        End If
        合約明細存檔()
        ' The delete reads the contract, stage and 細項 from PA, PA1 and PA2.
        PA = 合約編號_tb.Text
        PA1 = CStr(TabControl2.SelectedIndex + 1)
        PA2 = 明細選項_bt.Text
        ' Deletes the chosen line.
        SQL_業務系統管理.SQL_合約明細刪除()
        明細選項_bt.Text = ""
        合約明細讀取()
    End Sub

    ''' <summary>
    ''' Deletes the open contract after confirmation.
    ''' </summary>
    Private Sub 刪除合約_bt_Click(sender As Object, e As EventArgs) Handles 刪除合約_bt.Click
        ' A contract must be open first.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        ' Users whose level is above 5 leave with no message.
        If CInt(登入人級別) > 5 Then Exit Sub
        ' Any answer but Yes cancels.
        If MsgBox(If(系統語言 = "繁體中文", "確定刪除合約 ", "Hapus kontrak ") & 合約編號_tb.Text & " ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' The delete query reads the contract from PA.
        PA = 合約編號_tb.Text
        ' Deletes the contract, then the form is cleared.
        SQL_業務系統管理.SQL_合約刪除()
        預設資料()
        合約編號_tb.Text = ""
        新合約準備()
        合約_dgv.Enabled = True
        ' Confirms in the current language.
        MsgBox(If(系統語言 = "繁體中文", "刪除完成!!", "Hapus selesai!!"))
    End Sub

    ''' <summary>
    ''' Reloads the list and makes sure it is visible.
    ''' </summary>
    Private Sub 合約編號清單_bt_Click(sender As Object, e As EventArgs) Handles 合約編號清單_bt.Click
        ' Reloads the contract list before making it visible.
        Set_合約清單()
        ' If the list is collapsed, the collapse button is clicked to show it again.
        If 合約_dgv.Visible = False Then 縮放1_bt.PerformClick()
    End Sub

    ''' <summary>The quotation's signed-back documents, from the image catalog (圖片庫) read when the contract was opened.</summary>
    Private Sub 查閱文件_bt_Click(sender As Object, e As EventArgs) Handles 查閱文件_bt.Click
        ' The document viewer reads the contract from PA1 and the document kind from PA2.
        PA1 = 合約編號_tb.Text
        ' "報價" selects the quotation documents.
        PA2 = "報價"
        Using 窗 As New 文件查閱視窗
            窗.ShowDialog()
        End Using
    End Sub

    ''' <summary>Saves the terms, the summary and the details together.</summary>
    Private Sub 彙總存檔_bt_Click(sender As Object, e As EventArgs) Handles 彙總存檔_bt.Click
        ' A contract must be open.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count
        進度條視窗.Show()
        合約明細存檔()
        合約表頭存檔()
        報價總表存檔按鈕()
        報價明細表存檔()
        ' Reloading after the saves shows what was stored, recalculated.
        Set_合約報價明細表()
        ' Called after the reload, so it works on the fresh rows.
        MyModule1.計算顯示3()
        ' Completion message in the current system language.
        MsgBox(If(系統語言 = "繁體中文", "存檔完成!!", "Arsip selesai!!"))
    End Sub

    ''' <summary>Sends the saved quotation back to review: its release (報價放行) is cleared.</summary>
    Private Sub 發送_bt_Click(sender As Object, e As EventArgs) Handles 發送_bt.Click
        ' A contract must be open.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        報價總表存檔按鈕()
        ' The send query reads the contract from PA.
        PA = 合約編號_tb.Text
        ' Sends the saved quotation for review.
        SQL_業務系統管理.SQL_合約報價送審()
        ' The superiors list is loaded for the user in PA47.
        PA47 = gUserName    'the signed-in user's superiors
        ' The superiors list reads PA47.
        Set_主管清單()
        ' The list reload shows the new review state.
        Set_合約清單()
        ' Confirms in the current language.
        MsgBox(If(系統語言 = "繁體中文", "報價單已發送審核!!", "Penawaran dikirim untuk ditinjau!!"))
    End Sub
#End Region

#Region "版面"
    ''' <summary>
    ''' Collapses or restores 空間1. Hiding it moves 空间2's left edge onto 空間1's left edge and widens
    ''' it by the same amount. With lefts 0 and 300 and width 700, 空間2 becomes left 0, width 1000.
    ''' </summary>
    Private Sub 縮放_bt_Click(sender As Object, e As EventArgs) Handles 縮放_bt.Click
        ' d is the horizontal shift applied to 空間2.
        Dim d As Integer
        ' Whether 空間1 is visible decides between collapsing and restoring.
        If 空間1.Visible Then
            ' The gap between the two panels' left edges.
            d = 空間2.Left - 空間1.Left
            空間1.Visible = False
            錨點1.Visible = False
            空間2.SetBounds(空間2.Left - d, 空間2.Top, 空間2.Width + d, 空間2.Height)
        Else
            空間1.Visible = True
            錨點1.Visible = True
            ' Restoring puts 空間2 one pixel right of 錨點1. With 錨點1.Right 299 and 空間2.Left 0, d is
            ' 300, giving left 300 and width 700 again.
            d = 錨點1.Right + 1 - 空間2.Left
            空間2.SetBounds(空間2.Left + d, 空間2.Top, 空間2.Width - d, 空間2.Height)
            空間1.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Same collapse and restore for the contract list and 空間3, with 錨點2 as the restore edge.
    ''' </summary>
    Private Sub 縮放1_bt_Click(sender As Object, e As EventArgs) Handles 縮放1_bt.Click
        ' d is the horizontal shift applied to 空間3.
        Dim d As Integer
        ' Whether the contract list is visible decides between collapsing and restoring.
        If 合約_dgv.Visible Then
            ' The gap from the list's left edge to 空間3.
            d = 空間3.Left - 合約_dgv.Left
            合約_dgv.Visible = False
            空間3.SetBounds(空間3.Left - d, 空間3.Top, 空間3.Width + d, 空間3.Height)
        Else
            合約_dgv.Visible = True
            ' 空間3 goes back to one pixel right of 錨點2.
            d = 錨點2.Right + 1 - 空間3.Left
            空間3.SetBounds(空間3.Left + d, 空間3.Top, 空間3.Width - d, 空間3.Height)
        End If
    End Sub

    ''' <summary>Widens or narrows the contract list by 400 px and shows the project name with it.</summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        放大 = Not 放大
        合約_dgv.Width += If(放大, 400, -400)
        ' The widened list is brought to the front so it overlaps the panels next to it.
        If 合約_dgv.Visible Then 合約_dgv.BringToFront()
        ' Checked first, because the list may not be loaded yet.
        If 合約_dgv.Columns.Contains("工程名稱_中") Then 合約_dgv.Columns("工程名稱_中").Visible = 放大
        合約_dgv.PerformLayout()
    End Sub

    ''' <summary>
    ''' Shows exactly one side panel and ticks only its checkbox, so they act like option buttons.
    ''' It also expands 空間1 if it was collapsed.
    ''' </summary>
    Private Sub 側邊欄切換(ByVal 顯示 As Panel, ByVal 選項 As CheckBox)
        ' Each panel is visible only when it is the one passed in.
        BOM_p.Visible = 顯示 Is BOM_p
        合約_p.Visible = 顯示 Is 合約_p
        物料_p.Visible = 顯示 Is 物料_p
        ' Each checkbox is ticked only when it is the one passed in.
        BOM_ch.Checked = 選項 Is BOM_ch
        合約_ch.Checked = 選項 Is 合約_ch
        物料_ch.Checked = 選項 Is 物料_ch
        ' Opening a side panel also expands 空間1 through its toggle button.
        If 空間1.Visible = False Then 縮放_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows the BOM panel.
    ''' </summary>
    Private Sub BOM_ch_Click(sender As Object, e As EventArgs) Handles BOM_ch.Click
        側邊欄切換(BOM_p, BOM_ch)
    End Sub

    ''' <summary>
    ''' Shows the contract panel.
    ''' </summary>
    Private Sub 合約_ch_Click(sender As Object, e As EventArgs) Handles 合約_ch.Click
        側邊欄切換(合約_p, 合約_ch)
    End Sub

    ''' <summary>
    ''' Shows the material panel.
    ''' </summary>
    Private Sub 物料_ch_Click(sender As Object, e As EventArgs) Handles 物料_ch.Click
        側邊欄切換(物料_p, 物料_ch)
    End Sub

    ''' <summary>
    ''' Sets the row height of the two material grids, both for new rows (RowTemplate) and for rows
    ''' already shown. It ticks only the matching size box.
    ''' </summary>
    Private Sub 間距設定(ByVal 高 As Integer, ByVal 選項 As CheckBox)
        小間距_ch.Checked = 選項 Is 小間距_ch
        中間距_ch.Checked = 選項 Is 中間距_ch
        大間距_ch.Checked = 選項 Is 大間距_ch
        ' Both material grids get the same height.
        For Each 清單 As DataGridView In {物料清單_dgv, 物料規格_dgv}
            清單.RowTemplate.Height = 高
            ' Existing rows do not follow RowTemplate, so each one is set directly.
            For Each 行 As DataGridViewRow In 清單.Rows
                行.Height = 高
            Next
        Next
    End Sub

    ''' <summary>
    ''' Small rows are 20 pixels; the choice is saved through MyModule1.
    ''' </summary>
    Private Sub 小間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        間距設定(20, 小間距_ch)
        ' Saves the small spacing setting.
        MyModule1.間距設定存檔_1()
    End Sub

    ''' <summary>
    ''' Medium rows are 35 pixels.
    ''' </summary>
    Private Sub 中間距_ch_Click(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        間距設定(35, 中間距_ch)
        ' Saves the medium spacing setting.
        MyModule1.間距設定存檔_2()
    End Sub

    ''' <summary>
    ''' Large rows are 50 pixels.
    ''' </summary>
    Private Sub 大間距_ch_Click(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        間距設定(50, 大間距_ch)
        ' Saves the large spacing setting.
        MyModule1.間距設定存檔_3()
    End Sub

    ''' <summary>
    ''' The three floating panels share drag, OldX and OldY, so only one can be dragged at a time.
    ''' </summary>
    Private Sub 視窗_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseDown, 視窗3_pl.MouseDown, 視窗4_pl.MouseDown
        ' Only the left button starts a drag.
        If e.Button = MouseButtons.Left Then
            ' The grab point is kept in the panel's own coordinates.
            OldX = e.X
            OldY = e.Y
            ' drag stays True until the mouse button is released.
            drag = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the panel by how far the pointer has left the grab point. As the panel follows, e.X
    ''' stays near OldX.
    ''' </summary>
    Private Sub 視窗_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseMove, 視窗3_pl.MouseMove, 視窗4_pl.MouseMove
        ' Movement without a pressed button does nothing.
        If drag Then
            ' The sender is the panel being dragged.
            Dim 視窗 As Panel = DirectCast(sender, Panel)
            視窗.Left = 視窗.Left + e.X - OldX
            視窗.Top = 視窗.Top + e.Y - OldY
        End If
    End Sub

    ''' <summary>
    ''' Ends any drag for all three panels.
    ''' </summary>
    Private Sub 視窗_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseUp, 視窗3_pl.MouseUp, 視窗4_pl.MouseUp
        ' Clearing drag stops the panels following the pointer.
        drag = False
    End Sub

    ''' <summary>
    ''' Closes window 2.
    ''' </summary>
    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click
        視窗2_pl.Visible = False
    End Sub

    ''' <summary>
    ''' Closes window 3.
    ''' </summary>
    Private Sub CanceL3_bt_Click(sender As Object, e As EventArgs) Handles CanceL3_bt.Click
        視窗3_pl.Visible = False
    End Sub

    ''' <summary>
    ''' Closes window 4.
    ''' </summary>
    Private Sub CanceL4_bt_Click(sender As Object, e As EventArgs) Handles CanceL4_bt.Click
        視窗4_pl.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the coefficient window and reloads the open contract's coefficients, which replaces a
    ''' template view shown by 係數範本_tb_Click.
    ''' </summary>
    Private Sub Cancel1_bt_Click(sender As Object, e As EventArgs) Handles Cancel1_bt.Click
        視窗1_pl.Visible = False
        ' PA goes back from "範本" to the contract.
        PA = 合約編號_tb.Text
        ' Reloads the open contract's coefficients.
        Set_合約報價係數()
        合約_lb.Text = "合約"
    End Sub

    ''' <summary>
    ''' Both pictures open the same zoom dialog.
    ''' </summary>
    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click, 物料圖1_pb.Click
        ' The sender picture is the one whose image is shown.
        Dim 圖 As PictureBox = DirectCast(sender, PictureBox)
        ' A picture with no image opens nothing.
        If 圖.Image IsNot Nothing Then
            圖片傳遞 = 圖.Image
            ' The zoom dialog shows the image passed in 圖片傳遞.
            My.Forms.圖片放大視窗.ShowDialog()
        End If
    End Sub
#End Region

#Region "報價總表"
    ''' <summary>
    ''' Adds an empty summary row at the end. The grid is saved first because it is reloaded
    ''' afterwards. The row gets the next serial and the next order number, e.g. "007" becomes
    ''' "008", or "001" when there are no rows.
    ''' </summary>
    Private Sub 新增資料1_bt_Click(sender As Object, e As EventArgs) Handles 新增資料1_bt.Click
        ' A contract must be open.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        報價總表存檔()
        ' PA is set to the contract for the serial and order queries.
        PA = 合約編號_tb.Text
        合約報價總表_最後一筆資料()
        ' Reads the last order number from the shared reader.
        SQL_業務系統管理.SQL_合約報價總表_最後一筆排序()
        ' With no row the text "000" is used, so the first order is "001".
        PA1 = If(dr.Read, dr("排序").ToString, "000")
        ' Closed after the value is read.
        conn.Close()
        ' Val of "007" is 7, plus one, formatted back to "008".
        PA1 = Format(Val(PA1) + 1, "000")
        ' The new row starts with blank texts and zero quantity and prices.
        PA2 = ""
        PA3 = ""
        PA4 = ""
        PA5 = "0"
        PA6 = "0"
        PA7 = "0"
        PA8 = ""
        PA10 = ""
        ' PA9 still holds the serial from 合約報價總表_最後一筆資料.
        SQL_業務系統管理.SQL_合約報價總表_新增資料()
        ' The reload shows the new row.
        Set_合約報價總表()
    End Sub

    ''' <summary>Adds the standard summary rows of the template contract "範本" to this contract.</summary>
    Private Sub 總表範例_bt_Click(sender As Object, e As EventArgs) Handles 總表範例_bt.Click
        ' A contract must be open.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        ' The template rows are read into their own DataSet before anything is saved.
        Dim 範本 As New DataSet
        ' The template contract is loaded by the name "範本".
        PA = "範本"
        ' Uses the same summary query as the grid, with PA pointing at the template.
        SQL_業務系統管理.SQL_合約報價總表()
        ' Fill loads the template rows.
        da.Fill(範本)
        ' Closed before the copy loop starts.
        conn.Close()
        報價總表存檔()
        ' Each template row gets its own serial and the next order number, so the copies go after
        ' the existing rows in template order.
        For Each 行 As DataRow In 範本.Tables(0).Rows
            ' PA is set back to the target contract each time, because it is used by the serial
            ' and order queries.
            PA = 合約編號_tb.Text
            合約報價總表_最後一筆資料()
            ' Reads this contract's last order number.
            SQL_業務系統管理.SQL_合約報價總表_最後一筆排序()
            ' "000" when the contract has no summary rows yet.
            PA1 = If(dr.Read, dr("排序").ToString, "000")
            ' Closed after the value is read.
            conn.Close()
            ' One above the current last order.
            PA1 = Format(Val(PA1) + 1, "000")
            ' ITEM, DESCRIPTION, UNIT, QTY and REMARKS are copied by name.
            PA2 = 行("ITEM").ToString
            PA3 = 行("DESCRIPTION").ToString
            PA4 = 行("UNIT").ToString
            PA5 = 行("QTY").ToString
            ' Columns 5 and 6 are taken by position, not by name.
            PA6 = 行(5).ToString
            PA7 = 行(6).ToString
            PA8 = 行("REMARKS").ToString
            ' Copied rows are not linked to any detail line.
            PA10 = ""
            ' Inserts the copy with the serial left in PA9.
            SQL_業務系統管理.SQL_合約報價總表_新增資料()
        Next
        ' PA is reset to the contract for the reload.
        PA = 合約編號_tb.Text
        ' The reload shows the copied rows.
        Set_合約報價總表()
    End Sub

    ''' <summary>
    ''' The running value is mirrored into 結果1_tb and into NUD_04.
    ''' </summary>
    Private Sub 數值3_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值3_tb.TextChanged
        結果1_tb.Text = 數值3_tb.Text
        ' Non-numeric text gives 0 in NUD_04.
        NUD_04.Value = If(IsNumeric(數值3_tb.Text), CDec(數值3_tb.Text), 0)
    End Sub

    ''' <summary>
    ''' The entry is mirrored into NUD_05, with 0 for non-numeric text.
    ''' </summary>
    Private Sub 數值4_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值4_tb.TextChanged
        ' IsNumeric guards the CDec conversion.
        NUD_05.Value = If(IsNumeric(數值4_tb.Text), CDec(數值4_tb.Text), 0)
    End Sub

    ''' <summary>
    ''' Non-numeric results leave NUD_06 unchanged.
    ''' </summary>
    Private Sub 結果1_tb_TextChanged(sender As Object, e As EventArgs) Handles 結果1_tb.TextChanged
        ' Only numeric text reaches the numeric box.
        If IsNumeric(結果1_tb.Text) Then NUD_06.Value = CDec(結果1_tb.Text)
    End Sub

    ''' <summary>
    ''' The pending operator is shown on 計算2_ch.
    ''' </summary>
    Private Sub 計算式1_tb_TextChanged(sender As Object, e As EventArgs) Handles 計算式1_tb.TextChanged
        計算2_ch.Text = 計算式1_tb.Text
    End Sub

    ''' <summary>Calculator 2 works like calculator 1: 數值4_tb is the entry, 數值3_tb the running value.</summary>
    Private Sub 計算2(ByVal 運算 As String)
        ' Applies the operator with 數值3_tb as the left value and 數值4_tb as the right. "12" and "3"
        ' give 4 for "/" and 9 for "-". Nothing happens unless both hold text.
        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" Then
            ' The operator text picks the calculation.
            Select Case 運算
                ' Multiplication and addition do not depend on operand order.
                Case "X" : 數值3_tb.Text = Val(數值4_tb.Text) * Val(數值3_tb.Text)
                ' Division and subtraction keep 數值3_tb on the left.
                Case "/" : 數值3_tb.Text = Val(數值3_tb.Text) / Val(數值4_tb.Text)
                Case "+" : 數值3_tb.Text = Val(數值4_tb.Text) + Val(數值3_tb.Text)
                Case "-" : 數值3_tb.Text = Val(數值3_tb.Text) - Val(數值4_tb.Text)
            End Select
            ' The entry is cleared only when an operator was applied; an empty operator leaves
            ' both boxes as they are.
            If 運算 <> "" Then 數值4_tb.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Finishes any pending operation first, moves the entry into the running value if there is
    ''' none, then records the new operator. Typing 12, pressing "+", typing 3 and then "=" leaves
    ''' 15 in 數值3_tb.
    ''' </summary>
    Private Sub 運算1(ByVal 運算 As String)
        等於1_bt.PerformClick()
        ' The first operand moves into the running value.
        If 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            數值3_tb.Text = 數值4_tb.Text
            數值4_tb.Text = ""
        End If
        計算2(運算)
        計算式1_tb.Text = 運算
    End Sub

    ''' <summary>
    ''' The add button records "+".
    ''' </summary>
    Private Sub 加1_bt_Click(sender As Object, e As EventArgs) Handles 加1_bt.Click
        運算1("+")
    End Sub

    ''' <summary>
    ''' The subtract button records "-".
    ''' </summary>
    Private Sub 減1_bt_Click(sender As Object, e As EventArgs) Handles 減1_bt.Click
        運算1("-")
    End Sub

    ''' <summary>
    ''' The multiply button records "X".
    ''' </summary>
    Private Sub 乘1_bt_Click(sender As Object, e As EventArgs) Handles 乘1_bt.Click
        運算1("X")
    End Sub

    ''' <summary>
    ''' The divide button records "/".
    ''' </summary>
    Private Sub 除1_bt_Click(sender As Object, e As EventArgs) Handles 除1_bt.Click
        運算1("/")
    End Sub

    ''' <summary>
    ''' With both values present the pending operator is applied. With only an entry, the entry
    ''' becomes the result.
    ''' </summary>
    Private Sub 等於1_bt_Click(sender As Object, e As EventArgs) Handles 等於1_bt.Click
        ' Both values are needed for a calculation.
        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" Then
            計算2(計算式1_tb.Text)
        ElseIf 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            結果1_tb.Text = 數值4_tb.Text
        End If
    End Sub

    ''' <summary>
    ''' Resets the calculator completely.
    ''' </summary>
    Private Sub 清除1_bt_Click(sender As Object, e As EventArgs) Handles 清除1_bt.Click
        數值4_tb.Text = ""
        數值3_tb.Text = ""
        計算式1_tb.Text = ""
        結果1_tb.Text = ""
    End Sub

    ''' <summary>
    ''' A point on an empty entry starts "0.".
    ''' </summary>
    Private Sub 小數點1_bt_Click(sender As Object, e As EventArgs) Handles 小數點1_bt.Click
        數值4_tb.Text = If(數值4_tb.Text <> "", 數值4_tb.Text & ".", "0.")
    End Sub

    ''' <summary>
    ''' Removes the last character of the entry, or of the running value when the entry is empty.
    ''' </summary>
    Private Sub 倒退1_bt_Click(sender As Object, e As EventArgs) Handles 倒退1_bt.Click
        ' The entry is shortened first.
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = Strings.Left(數值4_tb.Text, Len(數值4_tb.Text) - 1)
        ElseIf 數值3_tb.Text <> "" Then
            數值3_tb.Text = Strings.Left(數值3_tb.Text, Len(數值3_tb.Text) - 1)
        End If
    End Sub

    ''' <summary>
    ''' Zero on an empty entry gives "0"; otherwise it is appended.
    ''' </summary>
    Private Sub A0_bt_Click(sender As Object, e As EventArgs) Handles A0_bt.Click
        數值4_tb.Text = If(數值4_tb.Text <> "", 數值4_tb.Text & 0, "0")
    End Sub
#End Region

#Region "報價明細表"
    ''' <summary>
    ''' Unticking 利潤表_ch closes the profit view. Any click while it is ticked reapplies it, so 工資_ch
    ''' and 材料_ch take effect; with the view off, those two boxes change no columns.
    ''' </summary>
    Private Sub 利潤表_ch_Click(sender As Object, e As EventArgs) Handles 利潤表_ch.Click, 工資_ch.Click, 材料_ch.Click
        ' Only 利潤表_ch itself closes the view.
        If sender Is 利潤表_ch And 利潤表_ch.Checked = False Then
            Set_報價明細表_dgv_利潤表關閉()
        ElseIf 利潤表_ch.Checked Then
            ' Reapplied for all three boxes while the view is on.
            Set_報價明細表_dgv_利潤表開啟()
        End If
        ' The "S" column's width follows the profit view, 40 when on and 20 when off.
        If 報價明細表_dgv.Columns.Contains("S") Then 報價明細表_dgv.Columns("S").FillWeight = If(利潤表_ch.Checked, 40, 20)
    End Sub

    ''' <summary>
    ''' Hiding the batch column also unticks every line's "S" and resets its text colour.
    ''' </summary>
    Private Sub 啟用批量選擇_ch_Click(sender As Object, e As EventArgs) Handles 啟用批量選擇_ch.Click
        ' Nothing is done before the details are loaded.
        If 報價明細表_dgv.Columns.Contains("S") = False Then Exit Sub
        報價明細表_dgv.Columns("S").Visible = 啟用批量選擇_ch.Checked
        ' Only hiding the column clears the marks.
        If 啟用批量選擇_ch.Checked = False Then
            ' Every row's mark is cleared.
            For Each 行 As DataGridViewRow In 報價明細表_dgv.Rows
                行.Cells("S").Value = False
                行.DefaultCellStyle.ForeColor = Color.Black
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DESCRIPTION with or without the "label=value" form.
    ''' </summary>
    Private Sub 詳細資料2_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        報價明細表_dgv_物料顯示()
    End Sub

    ''' <summary>
    ''' Any of the three detail boxes redraws the copy list's columns.
    ''' </summary>
    Private Sub 詳細資料_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料_ch.Click, 詳細資料1_ch.Click, 詳細資料3_ch.Click
        報價明細表2_dgv_欄位顯示()
    End Sub

    ''' <summary>Shows the D1 to D8 flags so the specifications used in DESCRIPTION can be chosen.</summary>
    Private Sub 規格顯示修改_bt_Click(sender As Object, e As EventArgs) Handles 規格顯示修改_bt.Click
        ' The flags are columns 43 to 50, so the grid needs at least 51 columns.
        If 報價明細表_dgv.Columns.Count < 51 Then Exit Sub
        ' Toggles from the current state of column 43.
        Dim 顯示 As Boolean = Not 報價明細表_dgv.Columns(43).Visible
        ' Headers come from the first line's AA1 to AA8, so column 43 is labelled with AA1. With
        ' no lines they read "D1" to "D8".
        For i As Integer = 43 To 50
            報價明細表_dgv.Columns(i).Visible = 顯示
            報價明細表_dgv.Columns(i).HeaderText = If(報價明細表_dgv.Rows.Count > 0, 報價明細表_dgv.Rows(0).Cells("AA" & (i - 42)).Value.ToString, "D" & (i - 42))
        Next
        ' Closing the editor applies the chosen flags: DESCRIPTION is rebuilt, then the detail and
        ' summary prices are recalculated.
        If 顯示 = False Then
            報價明細表_dgv_物料顯示()
            報價明細表_dgv_自動計算()
            報價總表_dgv_自動計算()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the coefficient window, opening it at a fixed spot in front of other controls.
    ''' </summary>
    Private Sub 編輯係數_bt_Click(sender As Object, e As EventArgs) Handles 編輯係數_bt.Click
        ' A visible window is closed; a hidden one is opened.
        If 視窗1_pl.Visible Then
            視窗1_pl.Visible = False
        Else
            視窗1_pl.Location = New Point(123, 58)
            視窗1_pl.Visible = True
            視窗1_pl.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Checks that a contract and a coefficient name are chosen. It then loads PA, PA2, PA3 and PA4
    ''' for the add and modify queries that follow.
    ''' </summary>
    Private Function 係數輸入檢查() As Boolean
        ' Both a contract and a coefficient name are required.
        If 合約編號_tb.Text = "" Or 係數項目_cb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約或係數項目!!", "Silakan pilih kontrak dan item koefisien!!"))
            ' Returns False after the message, so the caller stops.
            Return False
        End If
        ' The contract, name, value and unit are left in PA to PA4 for the caller's query.
        PA = 合約編號_tb.Text
        PA2 = 係數項目_cb.Text
        PA3 = 係數_nup.Value
        PA4 = 係數單位_cb.Text
        ' True means PA to PA4 are set.
        Return True
    End Function

    ''' <summary>
    ''' Reloads the open contract's coefficients and everything computed from them: both dropdown
    ''' lists, the detail prices and the summary.
    ''' </summary>
    Private Sub 係數重新計算()
        ' PA is set back to the contract, which also ends a template view.
        PA = 合約編號_tb.Text
        ' Reloads the coefficients before the recalculation uses them.
        Set_合約報價係數()
        合約_lb.Text = "合約"
        係數表下拉清單1()
        係數表下拉清單2()
        報價明細表_dgv_自動計算()
        報價總表_dgv_自動計算()
    End Sub

    ''' <summary>
    ''' Adds a coefficient unless its name already exists for this contract.
    ''' </summary>
    Private Sub 係數項目新增_bt_Click(sender As Object, e As EventArgs) Handles 係數項目新增_bt.Click
        ' Stops when the input check fails.
        If 係數輸入檢查() = False Then Exit Sub
        ' The duplicate check reads the PA values set by 係數輸入檢查.
        SQL_業務系統管理.SQL_合約報價係數資料不重複()
        ' Any row returned means the name is taken.
        Dim 重複 As Boolean = dr.Read
        ' Closed after the check result is taken.
        conn.Close()
        ' A duplicate name stops the add.
        If 重複 Then
            ' Warns in the current language.
            MsgBox(If(系統語言 = "繁體中文", "係數項目重複!!", "Item koefisien duplikat!!"))
            ' Nothing is added for a duplicate.
            Exit Sub
        End If
        係數流水號()
        ' The insert uses the serial that 係數流水號 put in PA9.
        SQL_業務系統管理.SQL_合約報價係數_新增()
        係數重新計算()
    End Sub

    ''' <summary>
    ''' Updates the coefficient picked by the serial in 係數流水號_tb.
    ''' </summary>
    Private Sub 係數項目修改_bt_Click(sender As Object, e As EventArgs) Handles 係數項目修改_bt.Click
        ' A coefficient must be picked first.
        If 係數流水號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇要修改的資料是哪一筆!!", "Silakan pilih data mana yang akan dimodifikasi terlebih dahulu!!"))
            Exit Sub
        End If
        ' The same input check as for adding.
        If 係數輸入檢查() = False Then Exit Sub
        ' The serial in PA9 picks the row to update.
        PA9 = 係數流水號_tb.Text
        ' Updates that coefficient.
        SQL_業務系統管理.SQL_合約報價係數_修改()
        係數重新計算()
    End Sub

    ''' <summary>
    ''' Deletes the coefficient picked by its serial.
    ''' </summary>
    Private Sub 係數項目刪除_bt_Click(sender As Object, e As EventArgs) Handles 係數項目刪除_bt.Click
        ' A coefficient must be picked first.
        If 係數流水號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇要刪除的資料是哪一筆!!", "Silakan pilih data mana yang akan dihapus terlebih dahulu!!"))
            Exit Sub
        End If
        ' The serial in PA9 picks the row to delete.
        PA9 = 係數流水號_tb.Text
        ' Deletes that coefficient.
        SQL_業務系統管理.SQL_合約報價係數_刪除()
        係數流水號_tb.Text = ""
        係數重新計算()
    End Sub

    ''' <summary>Shows the coefficients of the template contract "範本".</summary>
    Private Sub 係數範本_tb_Click(sender As Object, e As EventArgs) Handles 係數範本_tb.Click
        ' Sets PA to the template so Set_合約報價係數 loads its rows; Cancel1_bt_Click returns to the
        ' contract.
        PA = "範本"
        ' Shows the template coefficients.
        Set_合約報價係數()
        合約_lb.Text = "範本"
    End Sub

    ''' <summary>Copies the template coefficients that this contract does not have yet.</summary>
    Private Sub 複製係數範本_tb_Click(sender As Object, e As EventArgs) Handles 複製係數範本_tb.Click
        ' A contract must be open.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        ' The template rows are loaded into their own DataSet.
        Dim 範本 As New DataSet
        ' The template is loaded by the name "範本".
        PA = "範本"
        ' Uses the same coefficient query with PA pointing at the template.
        SQL_業務系統管理.SQL_合約報價係數()
        ' Fill loads the template coefficients.
        da.Fill(範本)
        ' Closed before the copy loop.
        conn.Close()
        ' For each template row, the copy is skipped when this contract already has a coefficient
        ' with that name; otherwise it is inserted with a new serial.
        For Each 行 As DataRow In 範本.Tables(0).Rows
            ' PA goes back to the contract for each row's check and insert.
            PA = 合約編號_tb.Text
            ' Name, value and unit come from the template row.
            PA2 = 行("項目").ToString
            PA3 = 行("係數").ToString
            PA4 = 行("單位").ToString
            ' The duplicate check reads PA and PA2.
            SQL_業務系統管理.SQL_合約報價係數資料不重複()
            ' Any row returned means the name already exists.
            Dim 重複 As Boolean = dr.Read
            ' Closed after the result is taken.
            conn.Close()
            ' Only names the contract lacks are copied.
            If Not 重複 Then
                係數流水號()
                ' Inserts with the serial left in PA9.
                SQL_業務系統管理.SQL_合約報價係數_新增()
            End If
        Next
        係數重新計算()
    End Sub

    ''' <summary>
    ''' The sender decides the state: 全部選擇 ticks every line and shades it light green, 全部取消 clears
    ''' and whitens it.
    ''' </summary>
    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click, 全部取消_bt.Click
        ' Every row of the copy list is changed.
        For Each 行 As DataGridViewRow In 報價明細表2_dgv.Rows
            行.Cells("選擇").Value = (sender Is 全部選擇_bt)
            行.DefaultCellStyle.BackColor = If(sender Is 全部選擇_bt, Color.LightGreen, Color.White)
        Next
    End Sub

    ''' <summary>
    ''' Reloads the copy panel's list.
    ''' </summary>
    Private Sub 查詢1_bt_Click(sender As Object, e As EventArgs) Handles 查詢1_bt.Click
        ' Runs the same routine as choosing a number part.
        Set_合約清單1()
    End Sub

    ''' <summary>
    ''' The chosen group code is copied into 群組碼_tb, which Set_清單1 reads.
    ''' </summary>
    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        群組碼_tb.Text = 群組編碼_cb.Text
        ' Loads the material list for that group.
        Set_清單1()
    End Sub

    ''' <summary>
    ''' Fills ITEM4_cb with a blank and the numerals 1 to 20, capital or small by the sender. 11 to
    ''' 19 are ten plus a digit, so 13 is "拾參" or "十三", and 20 is two-ten, "貳拾" or "二十".
    ''' </summary>
    Private Sub 中文大寫3_ch_Click(sender As Object, e As EventArgs) Handles 中文大寫3_ch.Click, 中文小寫3_ch.Click
        ' The sender decides capital or small numerals.
        Dim 大寫 As Boolean = sender Is 中文大寫3_ch
        中文大寫3_ch.Checked = 大寫
        中文小寫3_ch.Checked = Not 大寫
        ' The list is rebuilt from scratch.
        ITEM4_cb.Items.Clear()
        ' A blank first entry allows no numeral.
        ITEM4_cb.Items.Add("")
        ' Indexes 0 to 9 hold one to ten.
        Dim 數字() As String = If(大寫, {"壹", "貳", "參", "肆", "伍", "陸", "柒", "捌", "玖", "拾"}, {"一", "二", "三", "四", "五", "六", "七", "八", "九", "十"})
        ' Twenty entries follow the blank.
        For i As Integer = 1 To 20
            ' Index 9 is ten and index 1 is two, which are the parts used for 11 to 20.
            ITEM4_cb.Items.Add(If(i <= 10, 數字(i - 1), If(i = 20, 數字(1) & 數字(9), 數字(9) & 數字(i - 11))))
        Next
    End Sub
#End Region

#Region "合約改版"
    ''' <summary>
    ''' Opens the copy dialog with the old number filled in. The new number takes the same first
    ''' three parts with an empty serial, and no copy mode is chosen.
    ''' </summary>
    Private Sub 合約改版_bt_Click(sender As Object, e As EventArgs) Handles 合約改版_bt.Click
        ' A contract must be open.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Exit Sub
        End If
        合約編號_o_cb.Text = 合約編號_cb.Text
        合約編號1_o_tb.Text = 合約編號1_tb.Text
        合約編號2_o_tb.Text = 合約編號2_tb.Text
        合約編號3_o_tb.Text = 合約編號3_tb.Text
        合約編號_n_cb.Text = 合約編號_cb.Text
        合約編號1_n_tb.Text = 合約編號1_tb.Text
        合約編號2_n_tb.Text = 合約編號2_tb.Text
        合約編號3_n_tb.Text = ""
        新建_ch.Checked = False
        改版_ch.Checked = False
        轉移_ch.Checked = False
        新建_ch.ForeColor = Color.Black
        改版_ch.ForeColor = Color.Black
        轉移_ch.ForeColor = Color.Black
        視窗4_pl.Visible = True
        視窗4_pl.BringToFront()
    End Sub

    ''' <summary>
    ''' The three copy modes exclude each other. A revision keeps 乙方, 甲方 and the date and only takes
    ''' a new serial; a new quotation or a transfer may change every part of the number.
    ''' </summary>
    Private Sub 複製模式_Click(sender As Object, e As EventArgs) Handles 新建_ch.Click, 改版_ch.Click, 轉移_ch.Click
        新建_ch.Checked = sender Is 新建_ch
        改版_ch.Checked = sender Is 改版_ch
        轉移_ch.Checked = sender Is 轉移_ch
        新建_ch.ForeColor = Color.Black
        改版_ch.ForeColor = Color.Black
        轉移_ch.ForeColor = Color.Black
        ' A revision keeps the first three parts locked to the old number; the other modes unlock
        ' them.
        Dim 可改 As Boolean = Not 改版_ch.Checked
        合約編號_n_cb.Enabled = 可改
        合約編號1_n_tb.Enabled = 可改
        合約編號2_n_tb.Enabled = 可改
        ' A revision puts the old parts back into the new-number boxes.
        If 改版_ch.Checked Then
            合約編號_n_cb.Text = 合約編號_o_cb.Text
            合約編號1_n_tb.Text = 合約編號1_o_tb.Text
            合約編號2_n_tb.Text = 合約編號2_o_tb.Text
        ElseIf 新建_ch.Checked Then
            合約編號2_n_tb.Text = Format(Today, "yyMMdd")
        End If
    End Sub
#End Region

#Region "試算表"
    ''' <summary>
    ''' Picks a trial sheet by name and shows its coefficient and sheet number. Writing 表號_tb
    ''' triggers 表號_tb_TextChanged, which reloads the control table and detail.
    ''' </summary>
    Private Sub 試算表_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 試算表_cb.SelectedIndexChanged
        ' The lookup reads the contract from PA and the sheet name from PA3.
        PA = 合約編號_tb.Text
        ' The sheet name is the picked text.
        PA3 = 試算表_cb.Text
        ' Looks up the sheet by name.
        SQL_業務系統管理.SQL_合約試算分表重複查詢()
        ' With no match the coefficient and number keep their old values.
        If dr.Read Then
            係數_nud.Value = Val(dr("係數").ToString)
            表號_tb.Text = dr("表號").ToString
        End If
        ' Closed after the read.
        conn.Close()
        合約試算控制下拉清單()
    End Sub

    ''' <summary>
    ''' Shows the 表頭 code of the picked floor in the current sheet.
    ''' </summary>
    Private Sub 樓層_迴路_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 樓層_迴路_cb.SelectedIndexChanged
        ' The floor lookup reads the contract, sheet and floor from PA, PA2 and PA4.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        ' Looks up the floor in the current sheet.
        SQL_業務系統管理.SQL_合約試算控制表重複查詢()
        ' With no match 表頭_tb keeps its text.
        If dr.Read Then 表頭_tb.Text = dr("表頭").ToString
        ' Closed after the read.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Any change to the sheet number, typed or set by code, reloads the trial tables while a
    ''' contract is open.
    ''' </summary>
    Private Sub 表號_tb_TextChanged(sender As Object, e As EventArgs) Handles 表號_tb.TextChanged
        ' Nothing is reloaded without a contract.
        If 合約編號_tb.Text <> "" Then Set_合約試算控制表_查詢()
    End Sub

    ''' <summary>
    ''' True when a contract is open; otherwise shows a message and returns False.
    ''' </summary>
    Private Function 試算合約檢查() As Boolean
        ' The check is only for an empty contract number.
        If 合約編號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇合約!!", "Silakan pilih kontrak!!"))
            Return False
        End If
        ' True lets the caller continue.
        Return True
    End Function

    ''' <summary>
    ''' Returns True, after a message, when the sheet name already exists for the contract.
    ''' </summary>
    Private Function 試算表名稱重複() As Boolean
        ' The lookup reads the contract from PA and the name from PA3.
        PA = 合約編號_tb.Text
        PA3 = 試算表_cb.Text
        ' Uses the same lookup as picking a sheet.
        SQL_業務系統管理.SQL_合約試算分表重複查詢()
        試算表名稱重複 = dr.Read
        ' Closed after the result is taken.
        conn.Close()
        ' The message is shown only for a duplicate.
        If 試算表名稱重複 Then MsgBox(If(系統語言 = "繁體中文", "[試算表]名稱重複，請重新輸入!!", "[Spreadsheet] Nama duplikat, silakan masukkan kembali!!"))
    End Function

    ''' <summary>
    ''' Returns True, after a message, when the floor name already exists in the current sheet.
    ''' </summary>
    Private Function 樓層名稱重複() As Boolean
        ' The lookup reads the contract, sheet and floor from PA, PA2 and PA4.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        ' Uses the same lookup as picking a floor.
        SQL_業務系統管理.SQL_合約試算控制表重複查詢()
        樓層名稱重複 = dr.Read
        ' Closed after the result is taken.
        conn.Close()
        ' The message is shown only for a duplicate.
        If 樓層名稱重複 Then MsgBox(If(系統語言 = "繁體中文", "[樓層/迴路]名稱重複，請重新輸入!!", "Nama [Lantai/Sirkuit] digandakan, silakan masuk kembali!!"))
    End Function

    ''' <summary>
    ''' Creates a new sheet numbered from the last one: "B07" gives "B08", and no sheets give "B01".
    ''' </summary>
    Private Sub 新增試算表_bt_Click(sender As Object, e As EventArgs) Handles 新增試算表_bt.Click
        ' OrElse skips the name check when no contract is open.
        If 試算合約檢查() = False OrElse 試算表名稱重複() Then Exit Sub
        ' The last-sheet query reads the contract from PA.
        PA = 合約編號_tb.Text
        ' Reads the last sheet number from the shared reader.
        SQL_業務系統管理.SQL_合約試算分表_最後一筆資料()
        ' The last two characters of 表號 plus one.
        Dim 號 As Integer = If(dr.Read, CInt(Val(Microsoft.VisualBasic.Right(dr("表號").ToString, 2))), 0) + 1
        ' Closed after the value is taken.
        conn.Close()
        ' The insert reads the name from PA1 and the number from PA2.
        PA1 = 試算表_cb.Text
        ' Two digits after "B".
        PA2 = "B" & Format(號, "00")
        ' Inserts the new sheet.
        SQL_業務系統管理.SQL_合約試算分表_新增()
        ' The typed name is kept because refilling the dropdown resets the box.
        Dim 名稱 As String = 試算表_cb.Text
        合約試算分下拉清單()
        試算表_cb.Text = 名稱
        表號_tb.Text = PA2
        ' Setting 表號_tb above has already reloaded the empty sheet.
        MsgBox(If(系統語言 = "繁體中文", "新增完成!!", "Tambahkan selesai!!"))
    End Sub

    ''' <summary>
    ''' Renames the current sheet, refusing a name already in use.
    ''' </summary>
    Private Sub 修改試算表名稱_bt_Click(sender As Object, e As EventArgs) Handles 修改試算表名稱_bt.Click
        ' OrElse skips the name check when no contract is open.
        If 試算合約檢查() = False OrElse 試算表名稱重複() Then Exit Sub
        ' The rename reads the contract, new name and sheet number from PA, PA1 and PA2.
        PA = 合約編號_tb.Text
        PA1 = 試算表_cb.Text
        PA2 = 表號_tb.Text
        ' Renames the sheet.
        SQL_業務系統管理.SQL_合約試算分表_試算表修改()
        合約試算分下拉清單()
        試算表_cb.Text = PA1
        ' Confirms in the current language.
        MsgBox(If(系統語言 = "繁體中文", "修改完成!!", "Modifikasi selesai!!"))
    End Sub

    ''' <summary>
    ''' Adds a floor to the current sheet, up to 40, matching the 40 floor columns of the trial
    ''' grid. Its 表頭 code follows the last one: "A05" gives "A06".
    ''' </summary>
    Private Sub 新增物件_bt_Click(sender As Object, e As EventArgs) Handles 新增物件_bt.Click
        ' A contract must be open.
        If 試算合約檢查() = False Then Exit Sub
        ' 40 floors fill all 40 value columns.
        If 試算控制表_dgv.Rows.Count >= 40 Then
            MsgBox(If(系統語言 = "繁體中文", "單一試算表內最多只能建立40個[樓層/迴路]!!", "Maksimal 40 [lantai/sirkuit] dapat dibuat dalam satu spreadsheet!!"))
            ' No floor is added past the limit.
            Exit Sub
        End If
        ' A duplicate name stops the add.
        If 樓層名稱重複() Then Exit Sub
        ' The last-floor query reads the contract and sheet from PA and PA2.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        ' Reads the last 表頭 code.
        SQL_業務系統管理.SQL_合約試算控制表_最後一筆資料()
        ' Last two characters plus one; no floors give 1.
        Dim 號 As Integer = If(dr.Read, CInt(Val(Microsoft.VisualBasic.Right(dr("表頭").ToString, 2))), 0) + 1
        ' Closed after the value is taken.
        conn.Close()
        表頭_tb.Text = "A" & Format(號, "00")
        ' The insert reads the contract, sheet, floor and code from PA, PA2, PA4 and PA5.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        PA5 = 表頭_tb.Text
        ' Inserts the floor.
        SQL_業務系統管理.SQL_合約試算控制表_新增()
        合約試算控制下拉清單()
        ' The reload gives the new floor its header and visible column.
        Set_合約試算控制表_查詢()
        ' Confirms in the current language.
        MsgBox(If(系統語言 = "繁體中文", "新增完成!!", "Tambahkan selesai!!"))
    End Sub

    ''' <summary>
    ''' Saves the floor name and 表頭 code for the current sheet, refusing a floor name already in
    ''' use.
    ''' </summary>
    Private Sub 修改樓層_迴圈_bt_Click(sender As Object, e As EventArgs) Handles 修改樓層_迴圈_bt.Click
        ' OrElse skips the name check when no contract is open.
        If 試算合約檢查() = False OrElse 樓層名稱重複() Then Exit Sub
        ' The update reads the contract, sheet, floor and code from PA, PA2, PA4 and PA5.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        PA5 = 表頭_tb.Text
        ' Updates the floor.
        SQL_業務系統管理.SQL_合約試算控制表_樓層迴路修改()
        合約試算控制下拉清單()
        ' The reload refreshes the headers.
        Set_合約試算控制表_查詢()
        ' Confirms in the current language.
        MsgBox(If(系統語言 = "繁體中文", "修改完成!!", "Modifikasi selesai!!"))
    End Sub

    ''' <summary>
    ''' Adds the material in 料號1_tb to the current sheet. The sheet is saved first because it is
    ''' reloaded afterwards, and a part number already in the sheet is refused.
    ''' </summary>
    Private Sub 材料加入1_bt_Click(sender As Object, e As EventArgs) Handles 材料加入1_bt.Click
        ' A contract must be open.
        If 試算合約檢查() = False Then Exit Sub
        ' A material must be picked.
        If 料號1_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "沒有選擇物料!!", "Tidak ada bahan yang dipilih!!"))
            ' Nothing is added without a material.
            Exit Sub
        End If
        試算表存檔()
        ' The duplicate check reads the contract, sheet and part number from PA, PA2 and PA6.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA6 = 料號1_tb.Text
        ' Looks for the part number in this sheet.
        SQL_業務系統管理.SQL_合約試算明細表重複查詢()
        ' Any row returned means the part is already there.
        Dim 重複 As Boolean = dr.Read
        ' Closed after the result is taken.
        conn.Close()
        ' A duplicate stops the add.
        If 重複 Then
            ' Warns in the current language.
            MsgBox(If(系統語言 = "繁體中文", "要加入試算表的物料重複，請重新輸入!!", "Untuk menambahkan duplikat item ke neraca saldo, silakan masukkan kembali!!"))
            ' Nothing is added for a duplicate.
            Exit Sub
        End If
        ' Adds the material with the same PA values.
        SQL_業務系統管理.SQL_合約試算明細表_新增物料()
        ' The reload shows the new row.
        Set_試算明細表()
    End Sub

    ''' <summary>
    ''' Deletes the trial row under the cursor by the key in its column 0.
    ''' </summary>
    Private Sub 刪除1_bt_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        ' A row must be current.
        If 試算表_dgv.CurrentRow Is Nothing Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇要刪除的資料是哪一筆!!", "Silakan pilih data mana yang akan dihapus terlebih dahulu!!"))
            ' Nothing is deleted without a row.
            Exit Sub
        End If
        ' The delete reads the contract, sheet and row key from PA, PA2 and PA43.
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        ' Column 0 holds the row key.
        PA43 = 試算表_dgv.CurrentRow.Cells(0).Value.ToString
        ' Deletes that row.
        SQL_業務系統管理.SQL_合約試算明細表_刪除()
        ' The reload shows the sheet without it.
        Set_試算明細表()
    End Sub

    ''' <summary>
    ''' Saves every trial row. Its 40 floor values from columns 3 to 42 go into PA2 to PA41, with
    ''' the 係數 flag in BL1, Total in PA42 and the row key in PA43. Here the sheet number is in PA1,
    ''' not PA2.
    ''' </summary>
    Private Sub 試算表存檔()
        ' Nothing is saved without a contract and sheet.
        If 合約編號_tb.Text = "" Or 表號_tb.Text = "" Then Exit Sub
        ' Every row is saved, changed or not.
        For x As Integer = 0 To 試算表_dgv.Rows.Count - 1
            ' The contract and sheet go into PA and PA1 for each row.
            PA = 合約編號_tb.Text
            PA1 = 表號_tb.Text
            ' The row key is in column 0.
            PA43 = 試算表_dgv.Rows(x).Cells(0).Value.ToString
            ' Values for the 40 floors.
            Dim 值(39) As String
            ' Value i comes from column i+3.
            For i As Integer = 0 To 39
                值(i) = 試算表_dgv.Rows(x).Cells(i + 3).Value.ToString
            Next
            ' Values 0 to 39 map in order onto PA2 to PA41.
            PA2 = 值(0) : PA3 = 值(1) : PA4 = 值(2) : PA5 = 值(3) : PA6 = 值(4) : PA7 = 值(5) : PA8 = 值(6) : PA9 = 值(7) : PA10 = 值(8)
            PA11 = 值(9) : PA12 = 值(10) : PA13 = 值(11) : PA14 = 值(12) : PA15 = 值(13) : PA16 = 值(14) : PA17 = 值(15) : PA18 = 值(16) : PA19 = 值(17)
            PA20 = 值(18) : PA21 = 值(19) : PA22 = 值(20) : PA23 = 值(21) : PA24 = 值(22) : PA25 = 值(23) : PA26 = 值(24) : PA27 = 值(25) : PA28 = 值(26)
            PA29 = 值(27) : PA30 = 值(28) : PA31 = 值(29) : PA32 = 值(30) : PA33 = 值(31) : PA34 = 值(32) : PA35 = 值(33) : PA36 = 值(34) : PA37 = 值(35)
            全域變數.PA38 = 值(36) : 全域變數.PA39 = 值(37) : PA40 = 值(38) : PA41 = 值(39)
            ' Only the text "True" counts as a ticked coefficient.
            BL1 = 試算表_dgv.Rows(x).Cells("係數").Value.ToString = "True"
            ' Total is passed as text.
            PA42 = 試算表_dgv.Rows(x).Cells("Total").Value.ToString
            ' One update per row.
            SQL_業務系統管理.SQL_合約試算明細表_修改()
        Next
    End Sub

    ''' <summary>
    ''' Saves the sheet after checking that a contract is open.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' A contract must be open.
        If 試算合約檢查() = False Then Exit Sub
        試算表存檔()
        ' Confirms in the current language.
        MsgBox(If(系統語言 = "繁體中文", "存檔完成!!", "Arsip selesai!!"))
    End Sub

    ''' <summary>
    ''' The two boxes exclude each other. With the calculator, cells open for editing on F2; with
    ''' direct entry, they open as soon as they are entered.
    ''' </summary>
    Private Sub 計算方式_Click(sender As Object, e As EventArgs) Handles 直接輸入_ch.Click, 使用計算機_ch.Click
        使用計算機_ch.Checked = sender Is 使用計算機_ch
        直接輸入_ch.Checked = sender Is 直接輸入_ch
        試算表_dgv.EditMode = If(使用計算機_ch.Checked, DataGridViewEditMode.EditOnF2, DataGridViewEditMode.EditOnEnter)
    End Sub
#End Region

#Region "EXCEL輸出"
    ''' <summary>
    ''' Writes the quotation into a new workbook: title and contract rows 1 to 4, the header row 5 and
    ''' one row per summary line from row 6 (with 工材分離_ch the detail lines with separate labour and
    ''' material prices), then formats the sheet with AA and shows Excel.
    ''' </summary>
    Private Sub 列印成EXCEL_bt_Click(sender As Object, e As EventArgs) Handles 列印成EXCEL_bt.Click
        ' Nothing is exported without a contract and at least one summary row.
        If 合約編號_tb.Text = "" Or 報價總表_dgv.Rows.Count = 0 Then
            MsgBox(If(系統語言 = "繁體中文", "沒有可以列印的資料!!", "Tidak ada data untuk dicetak!!"))
            Exit Sub
        End If
        ' Excel is started by late binding through CreateObject.
        xlApp = CreateObject("Excel.Application")
        ' A new workbook is added.
        xlBook = xlApp.Workbooks.Add()
        ' Everything is written to the first sheet.
        xlSheet = xlBook.Worksheets(1)
        ' The sheet is activated before writing.
        xlSheet.Activate()
        ' Company name and address share one cell, split by a line feed.
        xlSheet.Cells(1, 1).Value = 選擇公司_cb.Text & vbLf & 我司地址_tb.Text
        ' Row 2 holds the title.
        xlSheet.Cells(2, 1).Value = "報價單 QUOTATION"
        ' Row 3 holds the customer, with the number in column 7.
        xlSheet.Cells(3, 1).Value = "客戶 Customer : " & 客戶名稱_tb.Text
        ' The contract number sits in column 7 of row 3.
        xlSheet.Cells(3, 7).Value = "合約編號 No : " & 合約編號_tb.Text
        ' Row 4 holds the project names, with the date in column 7.
        xlSheet.Cells(4, 1).Value = "工程名稱 Project : " & 工程名稱_中_tb.Text & vbLf & 工程名稱_英_tb.Text
        ' The date is written as "yyyy/MM/dd".
        xlSheet.Cells(4, 7).Value = "日期 Date : " & Format(立約日期_dtp.Value, "yyyy/MM/dd")
        ' Nine header texts, one per sheet column A to I.
        Dim 標題() As String
        ' The split layout has separate labour and material columns. The plain one leaves columns
        ' F and H blank and puts the price in E and the amount in G.
        If 工材分離_ch.Checked Then
            標題 = {"ITEM", "DESCRIPTION", "UNIT", "QTY", "工資單價" & 幣別, "材料單價" & 幣別, "工資金額" & 幣別, "材料金額" & 幣別, "REMARKS"}
        Else
            標題 = {"ITEM", "DESCRIPTION", "UNIT", "QTY", "UNIT PRICE" & 幣別, "", "AMOUNT" & 幣別, "", "REMARKS"}
        End If
        ' Row 5 is the header row.
        For i As Integer = 0 To 8
            xlSheet.Cells(5, i + 1).Value = 標題(i)
        Next
        ' XN2 tracks the last row written, starting on the header row.
        XN2 = 5
        ' The split layout reads the detail lines; the plain one reads the summary rows.
        If 工材分離_ch.Checked Then
            ' One sheet row per detail line.
            For Each 行 As DataGridViewRow In 報價明細表_dgv.Rows
                ' Each line goes one row lower.
                XN2 += 1
                ' The nine values in column order A to I.
                Dim 值() As Object = {行.Cells("ITEM").Value, 行.Cells("DESCRIPTION").Value, 行.Cells("UNIT").Value, 行.Cells("QTY").Value, 行.Cells("工資報價單價").Value,
                    行.Cells("材料報價單價").Value, 行.Cells("工資報價後價").Value, 行.Cells("材料報價後價").Value, 行.Cells("REMARKS").Value}
                ' Values are written into columns A to I.
                For i As Integer = 0 To 8
                    xlSheet.Cells(XN2, i + 1).Value = 值(i)
                Next
            Next
        Else
            ' One sheet row per summary row.
            For Each 行 As DataGridViewRow In 報價總表_dgv.Rows
                ' Each row goes one row lower.
                XN2 += 1
                ' Summary rows leave columns F and H empty.
                xlSheet.Cells(XN2, 1).Value = 行.Cells("ITEM").Value
                xlSheet.Cells(XN2, 2).Value = 行.Cells("DESCRIPTION").Value
                xlSheet.Cells(XN2, 3).Value = 行.Cells("UNIT").Value
                xlSheet.Cells(XN2, 4).Value = 行.Cells("QTY").Value
                xlSheet.Cells(XN2, 5).Value = 行.Cells("UNIT PRICE" & 幣別).Value
                xlSheet.Cells(XN2, 7).Value = 行.Cells("AMOUNT" & 幣別).Value
                xlSheet.Cells(XN2, 9).Value = 行.Cells("REMARKS").Value
            Next
        End If
        ' The note goes two rows below the last line: three rows from row 6 end at row 8, so the
        ' note lands in row 10.
        xlSheet.Cells(XN2 + 2, 1).Value = 報價說明_tb.Text
        ' AA formats the sheet before Excel is shown.
        AA(xlApp, xlSheet)
        ' Excel is shown to the user only at the end.
        xlApp.Visible = True
    End Sub
#End Region

End Class
