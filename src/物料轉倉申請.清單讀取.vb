' Loads the 物料轉倉申請 form's grids and drop-downs from the database: source-warehouse stock in
' 庫存_dgv, issue documents in 出庫單據_dgv, their detail lines in 出庫明細_dgv, and warehouse names in
' 當前倉庫_cb and 指定倉庫_cb. Each loader calls an SQL_ routine that prepares the shared da or dr, reads
' from it, then closes the shared conn, so each read depends on the query run just before it.
' Set_清單2 goes further: for every detail line it runs two more queries, one for slot labels and
' one for slot values, and writes a readable specification string back into the line. Column
' layout is set by position, so it relies on the column order each query returns.
Imports System.Data.SqlClient
Imports System.Diagnostics.Eventing.Reader
Imports System.Windows.Forms.DataVisualization.Charting
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class 物料轉倉申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by 當前倉庫_cb_下拉表單資料載入, which clears it first, so repeated loads don't duplicate names.
    ''' </summary>
    Friend WithEvents 當前倉庫_cb As ComboBox
    Friend WithEvents 庫存_dgv As DataGridView
    Friend WithEvents 出庫單據_dgv As DataGridView
    Friend WithEvents 出庫明細_dgv As DataGridView
    ''' <summary>
    ''' Filled by 指定倉庫_cb_下拉表單資料載入 in the same way as 當前倉庫_cb.
    ''' </summary>
    Friend WithEvents 指定倉庫_cb As ComboBox
    ''' <summary>
    ''' Used by Set_清單2 as a holding grid: it is rebound to the slot values of one detail line at a
    ''' time, and only its row 0 is read.
    ''' </summary>
    Friend WithEvents 規格合併_dgv As DataGridView

    ''' <summary>
    ''' Working buffer for the specification text Set_清單2 builds; it is reset to empty for each
    ''' detail line before the slots are joined.
    ''' </summary>
    Dim 物料規格 As String
    ''' <summary>
    ''' Adds a progress-bar column at position 26 of 庫存_dgv, so the grid must already hold at least
    ''' 26 columns or Columns.Insert throws. The header shows 表頭(82), while the DataPropertyName set
    ''' after the initializer replaces the first one, so the bar is bound to 表頭(81).
    ''' </summary>
    Private Sub Set_進度條顯示()
        Dim 容量 As New DGV進度條.DataGridViewProgressColumn With {.Width = 30, .DataPropertyName = 表頭(82)}
        容量.HeaderText = 表頭(82)
        容量.Name = "容量"
        容量.DataPropertyName = 表頭(81)
        庫存_dgv.Columns.Insert(26, 容量)
    End Sub
    ''' <summary>
    ''' Binds the detail lines to 出庫明細_dgv, sets their layout, then replaces each line's 表頭(13) cell
    ''' with text built from its specification slots.
    ''' </summary>
    Private Sub Set_清單2()
        Dim DataSet1 As New DataSet
        出庫明細_dgv.DataSource = Nothing
        DataSet1.Clear()
        出庫明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        出庫明細_dgv.ColumnHeadersHeight = 40
        出庫明細_dgv.AllowUserToAddRows = False

        ' The height changes only when exactly one spacing box is checked: small gives 25, medium
        ' 45, large 75. With none or several checked, the previous template height stays. It is
        ' set before binding because the template only shapes rows created afterwards.
        If Not 小間距1_ch.Checked And Not 中間距1_ch.Checked And 大間距1_ch.Checked Then
            出庫明細_dgv.RowTemplate.Height = 75
        ElseIf Not 小間距1_ch.Checked And 中間距1_ch.Checked And Not 大間距1_ch.Checked Then
            出庫明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked And Not 中間距1_ch.Checked And Not 大間距1_ch.Checked Then
            出庫明細_dgv.RowTemplate.Height = 25
        End If
        ' The SQL_ routine prepares the shared da; conn is closed once Fill has copied the rows
        ' into DataSet1.
        SQL_倉儲指定出庫申請_出庫明細()
        da.Fill(DataSet1)
        出庫明細_dgv.DataSource = DataSet1.Tables(0)
        conn.Close()

        ' In normal mode column 11 holds the picture and is shown zoomed to fit the cell. In
        ' low-speed mode it is hidden only when the grid has exactly 12 columns, so a result
        ' without that column is left alone.
        If 低網速模式 = False Then
            出庫明細_dgv.Columns(11).FillWeight = 60 ' 欄寬百分比 
            出庫明細_dgv.Columns(11).Visible = True
            With CType(出庫明細_dgv.Columns("Image"), DataGridViewImageColumn)
                .ImageLayout = DataGridViewImageCellLayout.Zoom
            End With
        Else
            If 出庫明細_dgv.Columns.Count = 12 Then
                出庫明細_dgv.Columns(11).Visible = False ' 不顯示圖片 
            End If
        End If

        出庫明細_dgv.Columns(0).Visible = False
        出庫明細_dgv.Columns(1).FillWeight = 252
        出庫明細_dgv.Columns(2).FillWeight = 252
        出庫明細_dgv.Columns(3).FillWeight = 80
        出庫明細_dgv.Columns(4).FillWeight = 80
        出庫明細_dgv.Columns(5).FillWeight = 90
        出庫明細_dgv.Columns(6).FillWeight = 201
        出庫明細_dgv.Columns(7).Visible = False
        出庫明細_dgv.Columns(8).Visible = False
        出庫明細_dgv.Columns(9).FillWeight = 150
        出庫明細_dgv.Columns(10).Visible = False

        出庫明細_dgv.Columns(3).DefaultCellStyle.Format = "#,##0"
        出庫明細_dgv.Columns(4).DefaultCellStyle.Format = "#,##0" ' 數量 千分號 
        出庫明細_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        出庫明細_dgv.Columns(1).ReadOnly = True
        出庫明細_dgv.Columns(2).ReadOnly = True
        出庫明細_dgv.Columns(3).ReadOnly = True
        出庫明細_dgv.Columns(4).ReadOnly = True
        出庫明細_dgv.Columns(5).ReadOnly = True
        出庫明細_dgv.Columns(6).ReadOnly = True

        ' Rows.Count is a safe bound because AllowUserToAddRows is False, so there is no blank
        ' new-row at the end. Each pass runs two more queries, so the cost grows with the number
        ' of lines.
        For index_1 As Integer = 0 To 出庫明細_dgv.Rows.Count - 1 '讀取規格細項名稱
            ' PA3 is read from the 表頭(13) cell before the end of this pass overwrites that same
            ' cell with the built text, so this read must stay first.
            PA3 = 出庫明細_dgv.Rows(index_1).Cells(表頭(13)).Value '物料細項
            ' Uses PA3 and opens the shared dr; its single row supplies the slot labels A1–A8.
            SQL_規格庫抬頭讀取()
            ' AAA1–AAA8 are cleared when no header row is found, so labels from the previous
            ' detail row are not used.
            If dr.Read() Then
                AAA1 = dr.Item("A1")
                AAA2 = dr.Item("A2")
                AAA3 = dr.Item("A3")
                AAA4 = dr.Item("A4")
                AAA5 = dr.Item("A5")
                AAA6 = dr.Item("A6")
                AAA7 = dr.Item("A7")
                AAA8 = dr.Item("A8")
            Else
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
            End If
            ' Closed before the next query reuses the shared connection.
            conn.Close()

            Dim DataSet2 As New DataSet
            規格合併_dgv.DataSource = Nothing
            DataSet2.Clear()
            ' PA4 carries this line's spec library code into the value query that follows.
            PA4 = 出庫明細_dgv.Rows(index_1).Cells(表頭(77)).Value '規格庫編號
            ' Fills the shared da with the slot values for PA4; they are bound to 規格合併_dgv so they
            ' can be read by column name.
            SQL_規格庫抬頭讀取二()
            da.Fill(DataSet2)
            規格合併_dgv.DataSource = DataSet2.Tables(0)
            conn.Close()

            物料規格 = ""
            ' The code in 規格庫編號 decides how many slots are joined: SQLB03 uses A1–A3, SQLB04
            ' A1–A4, and so on up to SQLB08 with A1–A8. Any other code leaves the text empty. Each
            ' non-empty slot becomes label=value, and slots are joined with " - ". Example: SQLB03
            ' with labels L, W, H and values 10, empty, 5 gives "L=10 - H=5".
            Dim a1, a2, a3, a4, a5, a6, a7 As String
            If 出庫明細_dgv.Rows(index_1).Cells("規格庫編號").Value = "SQLB03" Then
                ' Only row 0 is read, so the value query must return at least one row for this
                ' line. A DBNull cell yields an empty string from ToString and is skipped like an
                ' empty value.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    a1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = a1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    a2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    ' The first non-empty slot starts the text and later ones get the separator,
                    ' so an empty A1 leaves no leading " - ".
                    If 物料規格 = "" Then
                        物料規格 = a2
                    Else
                        物料規格 = 物料規格 & " - " & a2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    a3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = a3
                    Else
                        物料規格 = 物料規格 & " - " & a3
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(index_1).Cells("規格庫編號").Value = "SQLB04" Then
                ' SQLB04: the same steps as SQLB03, plus slot A4.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    a1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = a1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    a2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = a2
                    Else
                        物料規格 = 物料規格 & " - " & a2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    a3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = a3
                    Else
                        物料規格 = 物料規格 & " - " & a3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    a4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = a4
                    Else
                        物料規格 = 物料規格 & " - " & a4
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(index_1).Cells("規格庫編號").Value = "SQLB05" Then
                ' SQLB05: slots A1 through A5.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    a1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = a1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    a2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = a2
                    Else
                        物料規格 = 物料規格 & " - " & a2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    a3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = a3
                    Else
                        物料規格 = 物料規格 & " - " & a3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    a4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = a4
                    Else
                        物料規格 = 物料規格 & " - " & a4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    a5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = a5
                    Else
                        物料規格 = 物料規格 & " - " & a5
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(index_1).Cells("規格庫編號").Value = "SQLB06" Then
                ' SQLB06: slots A1 through A6.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    a1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = a1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    a2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = a2
                    Else
                        物料規格 = 物料規格 & " - " & a2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    a3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = a3
                    Else
                        物料規格 = 物料規格 & " - " & a3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    a4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = a4
                    Else
                        物料規格 = 物料規格 & " - " & a4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    a5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = a5
                    Else
                        物料規格 = 物料規格 & " - " & a5
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    a6 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = a6
                    Else
                        物料規格 = 物料規格 & " - " & a6
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(index_1).Cells("規格庫編號").Value = "SQLB07" Then
                ' SQLB07: slots A1 through A7.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    a1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = a1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    a2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = a2
                    Else
                        物料規格 = 物料規格 & " - " & a2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    a3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = a3
                    Else
                        物料規格 = 物料規格 & " - " & a3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    a4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = a4
                    Else
                        物料規格 = 物料規格 & " - " & a4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    a5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = a5
                    Else
                        物料規格 = 物料規格 & " - " & a5
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    a6 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = a6
                    Else
                        物料規格 = 物料規格 & " - " & a6
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A7").Value.ToString <> "" Then
                    a7 = AAA7 & "=" & 規格合併_dgv.Rows(0).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = a7
                    Else
                        物料規格 = 物料規格 & " - " & a7
                    End If
                End If
            ElseIf 出庫明細_dgv.Rows(index_1).Cells("規格庫編號").Value = "SQLB08" Then
                ' SQLB08: all eight slots, A1 through A8.
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    a1 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = a1
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    a2 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = a2
                    Else
                        物料規格 = 物料規格 & " - " & a2
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    a3 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = a3
                    Else
                        物料規格 = 物料規格 & " - " & a3
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    a4 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = a4
                    Else
                        物料規格 = 物料規格 & " - " & a4
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    a5 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = a5
                    Else
                        物料規格 = 物料規格 & " - " & a5
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    a6 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = a6
                    Else
                        物料規格 = 物料規格 & " - " & a6
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A7").Value.ToString <> "" Then
                    a7 = AAA7 & "=" & 規格合併_dgv.Rows(0).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = a7
                    Else
                        物料規格 = 物料規格 & " - " & a7
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A8").Value.ToString <> "" Then
                    ' a8 is declared only here because SQLB08 is the only code that reaches an
                    ' eighth slot.
                    Dim a8 As String = AAA8 & "=" & 規格合併_dgv.Rows(0).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = a8
                    Else
                        物料規格 = 物料規格 & " - " & a8
                    End If
                End If
            End If
            出庫明細_dgv.Rows(index_1).Cells(表頭(13)).Value = 物料規格  '物料細項
        Next
    End Sub
    ''' <summary>
    ''' Binds the issue documents to 出庫單據_dgv with a fixed row height of 25, unlike the other two
    ''' grids, whose height follows the spacing boxes. Only the first three columns get explicit
    ''' widths.
    ''' </summary>
    Private Sub Set_清單1()
        Dim DataSet1 As New DataSet
        出庫單據_dgv.DataSource = Nothing
        DataSet1.Clear()
        出庫單據_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        出庫單據_dgv.ColumnHeadersHeight = 40
        出庫單據_dgv.AllowUserToAddRows = False
        出庫單據_dgv.RowTemplate.Height = 25
        ' The SQL_ routine prepares the shared da, which is filled and then released by closing
        ' conn.
        SQL_倉儲指定出庫申請_出庫單據()
        da.Fill(DataSet1)
        出庫單據_dgv.DataSource = DataSet1.Tables(0)
        conn.Close()
        出庫單據_dgv.Columns(0).FillWeight = 130
        出庫單據_dgv.Columns(1).FillWeight = 88.5
        出庫單據_dgv.Columns(2).FillWeight = 88.5
    End Sub
    ''' <summary>
    ''' Stock of the source warehouse (倉名編號1_tb) in 庫存_dgv; PA10 holds the search condition. Only 申請數 and
    ''' 選擇 can be edited.
    ''' </summary>
    Private Sub Set_清單()
        Dim DataSet1 As New DataSet
        庫存_dgv.DataSource = Nothing
        庫存_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        庫存_dgv.ColumnHeadersHeight = 40
        庫存_dgv.AllowUserToAddRows = False
        ' The same one-box-only height rule as Set_清單2, but driven by this grid's own spacing
        ' boxes.
        If Not 小間距_ch.Checked And Not 中間距_ch.Checked And 大間距_ch.Checked Then
            庫存_dgv.RowTemplate.Height = 75
        ElseIf Not 小間距_ch.Checked And 中間距_ch.Checked And Not 大間距_ch.Checked Then
            庫存_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked And Not 中間距_ch.Checked And Not 大間距_ch.Checked Then
            庫存_dgv.RowTemplate.Height = 25
        End If
        ' The source warehouse code is passed straight from the text box; the routine leaves the
        ' shared da ready for Fill.
        SQL_倉儲系統管理.SQL_倉儲指定出庫申請_庫存清單(倉名編號1_tb.Text)
        da.Fill(DataSet1)
        庫存_dgv.DataSource = DataSet1.Tables(0)
        conn.Close()
        ' Editable means index 7 or 8, and visible means index 3 to 8. For example, column 7 is
        ' shown and editable, column 3 is shown but read-only, and column 9 is hidden. Only the
        ' columns present when this loop runs are touched, so a column inserted later, such as the
        ' progress column at 26, keeps its own settings.
        For Each 欄 As DataGridViewColumn In 庫存_dgv.Columns
            欄.ReadOnly = 欄.Index <> 7 And 欄.Index <> 8
            欄.Visible = 欄.Index > 2 And 欄.Index < 9
        Next
        庫存_dgv.Columns(3).FillWeight = 200
        庫存_dgv.Columns(4).FillWeight = 200
        庫存_dgv.PerformLayout()
        ' Columns 5 to 7 show thousands separators (12345 appears as 12,345) and are centered.
        For i As Integer = 5 To 7
            庫存_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
            庫存_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        庫存_dgv.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub
    ''' <summary>
    ''' The SQL_ routine opens the shared dr. Old items are cleared first, then each 倉名 is added in
    ''' the order the query returns it.
    ''' </summary>
    Private Sub 當前倉庫_cb_下拉表單資料載入()
        SQL_倉儲指定出庫申請_當前倉庫_指定倉名()
        當前倉庫_cb.Items.Clear()
        While dr.Read
            當前倉庫_cb.Items.Add(dr.Item("倉名"))
        End While
        ' Closed only after the reader is exhausted, since dr depends on this connection.
        conn.Close()
    End Sub
    ''' <summary>
    ''' Works like the loader above, with its own query, and fills 指定倉庫_cb.
    ''' </summary>
    Private Sub 指定倉庫_cb_下拉表單資料載入()
        SQL_倉儲指定出庫申請_指定倉庫_指定倉名()
        指定倉庫_cb.Items.Clear()
        While dr.Read
            指定倉庫_cb.Items.Add(dr.Item("倉名"))
        End While
        ' Released here so the next query can reuse the shared connection.
        conn.Close()
    End Sub
End Class
