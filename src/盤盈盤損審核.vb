' Lists records from a query for review, and writes the approval back one ticked row at a time.
' Choosing a warehouse in 指定倉庫_cb reloads the list in Set_清單, which also builds a specification
' string for each row from two more lookups. Ticking rows and pressing the confirm button sends
' each ticked row's 資料流水號 through SQL_倉儲系統管理.SQL_倉儲明細表_盤盈盤損審核作業 and then reloads the list. Queries
' pass through module-level state shared with other forms: the conn, dr, da objects and the PA2 to
' PA8 values set just before each SQL_ call. 語言轉換讀取 must run before Set_清單, because it fills the
' 表頭 entries that Set_清單 and the click handlers use as column names.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO

Public Class 盤盈盤損審核
    ''' <summary>
    ''' Holds the language table for the life of the form. Set_語言 clears it before each refill so
    ''' rows from a previous load do not pile up.
    ''' </summary>
    Dim ds12 As New DataSet
    ''' <summary>
    ''' Two message strings loaded from the language table under the keys 對話框1 and 對話框2. Index 0 is
    ''' the message shown after an approval run.
    ''' </summary>
    Dim 對話框(1) As String
    ''' <summary>
    ''' Scratch text that Set_清單 resets and rebuilds for each row before writing it into that row's
    ''' 表頭(13) column.
    ''' </summary>
    Dim 物料規格 As String

    ''' <summary>
    ''' Rebuilds the list in several steps. It clears the binding, picks the row height, fills a new
    ''' DataSet from the list query and sets the columns by position. It then walks every row to
    ''' clear its tick and build its specification text. Column positions 0 to 23 must exist in the
    ''' query result, and position 24 is the optional image column.
    ''' </summary>
    Private Sub Set_清單()
        Dim ds2 As New DataSet

        ' The old binding is dropped first so the new result table decides the grid's columns.
        Me.清單_dgv.DataSource = Nothing
        ds2.Clear()
        Me.清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.清單_dgv.ColumnHeadersHeight = 40
        Me.清單_dgv.AllowUserToAddRows = False

        ' A height is chosen only when exactly one spacing box is checked: large 75, medium 45,
        ' small 25. Any other mix leaves the template height as it was. RowTemplate only affects
        ' rows created afterwards, so it has to be set before the grid is bound.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            Me.清單_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            Me.清單_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            Me.清單_dgv.RowTemplate.Height = 25
        End If

        ' The preceding call must have set up da before Fill runs. The connection is closed again
        ' right after the fill.
        SQL_倉儲系統管理.SQL_盤盈盤損審核_清單()
        da.Fill(ds2)
        清單_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        ' With 低網速模式 off, column 24 is shown and its images are zoomed to fit the cell. The CType
        ' throws if the column named Image is missing or is not a DataGridViewImageColumn.
        If 低網速模式 = False Then
            Me.清單_dgv.Columns(24).FillWeight = 60
            Me.清單_dgv.Columns(24).Visible = True
            Dim iu As DataGridViewImageColumn = CType(Me.清單_dgv.Columns("Image"), DataGridViewImageColumn)
            iu.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' The count check means a result without a 25th column is left alone rather than
            ' throwing on index 24.
            If Me.清單_dgv.Columns.Count = 25 Then
                Me.清單_dgv.Columns(24).Visible = False
            End If
        End If

        ' Every index here is a fixed position in the query result, so reordering the query's
        ' columns changes which fields are hidden. FillWeight values are relative: column 5 at 276
        ' gets about 3.45 times the share of column 7 at 80.
        Me.清單_dgv.Columns(0).Visible = False
        Me.清單_dgv.Columns(1).FillWeight = 140
        Me.清單_dgv.Columns(2).Visible = False
        Me.清單_dgv.Columns(3).FillWeight = 100
        Me.清單_dgv.Columns(4).Visible = False
        Me.清單_dgv.Columns(5).FillWeight = 276
        Me.清單_dgv.Columns(6).FillWeight = 276
        Me.清單_dgv.Columns(7).FillWeight = 80
        Me.清單_dgv.Columns(8).FillWeight = 80
        Me.清單_dgv.Columns(9).FillWeight = 90
        Me.清單_dgv.Columns(10).FillWeight = 200
        Me.清單_dgv.Columns(11).FillWeight = 90
        Me.清單_dgv.Columns(12).FillWeight = 150
        Me.清單_dgv.Columns(13).Visible = False
        Me.清單_dgv.Columns(14).Visible = False
        Me.清單_dgv.Columns(15).Visible = False
        Me.清單_dgv.Columns(16).Visible = False
        Me.清單_dgv.Columns(17).Visible = False
        Me.清單_dgv.Columns(18).Visible = False
        Me.清單_dgv.Columns(19).FillWeight = 80
        Me.清單_dgv.Columns(20).Visible = False
        Me.清單_dgv.Columns(21).Visible = False
        Me.清單_dgv.Columns(22).Visible = False
        Me.清單_dgv.Columns(23).Visible = False
        Me.清單_dgv.PerformLayout()

        ' Applies only when the cell holds a number. For example, 12345.6 shows as 12,345 with a
        ' thousands separator and no decimals (rounded, so 12,346).
        Me.清單_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        Me.清單_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"

        Me.清單_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' 資料數 is set to the same row count on every pass, and each MyModule1.進度條 call advances the
        ' shared progress display.
        For i = 0 To 清單_dgv.Rows.Count - 1
            資料數 = 清單_dgv.Rows.Count      '進度條用資料數
            MyModule1.進度條()

            清單_dgv.Rows(i).Cells(表頭(44)).Value = False
            ' PA3 takes the row's heading key before any heading lookup in this pass.
            PA3 = 清單_dgv.Rows(i).Cells("規格庫抬頭指定").Value
            ' The heading names AAA1 to AAA8 are read for the first row, and again only when
            ' 規格庫抬頭指定 differs from the previous row. Rows with the same key in a row reuse them.
            ' For keys A, A, B, A there are three lookups, not four. If dr.Read finds nothing, the
            ' AAA values from the last lookup stay in use.
            If i = 0 Then
                SQL_跨介面共用.SQL_規格庫抬頭讀取()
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
                ' Both sides go through ToString, so a DBNull key compares as an empty string
                ' instead of raising.
                If 清單_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 清單_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    SQL_跨介面共用.SQL_規格庫抬頭讀取()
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

            ' A fresh DataSet is used for each row. The hidden 規格合併_dgv holds this part's values,
            ' and PA4 is set to the row's 料號 just before the lookup.
            Dim ds1 As New DataSet

            Me.規格合併_dgv.DataSource = Nothing
            ds1.Clear()
            PA4 = 清單_dgv.Rows(i).Cells("料號").Value
            SQL_跨介面共用.SQL_規格庫抬頭讀取二()
            da.Fill(ds1)
            規格合併_dgv.DataSource = ds1.Tables(0)
            conn.Close()

            物料規格 = ""
            ' The 規格庫編號 value sets how many fields are joined: SQLB03 uses A1 to A3, SQLB04 uses
            ' A1 to A4, and so on up to SQLB08 with A1 to A8. Any other value leaves the text
            ' empty. Rows(0) must exist, so a part with no result row throws here. Empty fields
            ' are skipped, so with AAA1=L, A1=10, A2 empty, AAA3=W and A3=5 the text is "L=10 -
            ' W=5".
            If 清單_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB03" Then
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    Dim spec01 As String
                    ' 物料規格 was just reset, so A1 can be assigned directly with no separator check.
                    spec01 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = spec01
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    Dim spec02 As String
                    spec02 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = spec02
                    Else
                        物料規格 = 物料規格 & " - " & spec02
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    Dim spec03 As String
                    spec03 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = spec03
                    Else
                        物料規格 = 物料規格 & " - " & spec03
                    End If
                End If
            ElseIf 清單_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB04" Then
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    Dim spec01 As String
                    spec01 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = spec01
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    Dim spec02 As String
                    spec02 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = spec02
                    Else
                        物料規格 = 物料規格 & " - " & spec02
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    Dim spec03 As String
                    spec03 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = spec03
                    Else
                        物料規格 = 物料規格 & " - " & spec03
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    Dim spec04 As String
                    spec04 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = spec04
                    Else
                        物料規格 = 物料規格 & " - " & spec04
                    End If
                End If

            ElseIf 清單_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB05" Then
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    Dim spec01 As String
                    spec01 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = spec01
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    Dim spec02 As String
                    spec02 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = spec02
                    Else
                        物料規格 = 物料規格 & " - " & spec02
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    Dim spec03 As String
                    spec03 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = spec03
                    Else
                        物料規格 = 物料規格 & " - " & spec03
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    Dim spec04 As String
                    spec04 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = spec04
                    Else
                        物料規格 = 物料規格 & " - " & spec04
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    Dim spec05 As String
                    spec05 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = spec05
                    Else
                        物料規格 = 物料規格 & " - " & spec05
                    End If
                End If

            ElseIf 清單_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB06" Then
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    Dim spec01 As String
                    spec01 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = spec01
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    Dim spec02 As String
                    spec02 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = spec02
                    Else
                        物料規格 = 物料規格 & " - " & spec02
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    Dim spec03 As String
                    spec03 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = spec03
                    Else
                        物料規格 = 物料規格 & " - " & spec03
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    Dim spec04 As String
                    spec04 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = spec04
                    Else
                        物料規格 = 物料規格 & " - " & spec04
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    Dim spec05 As String
                    spec05 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = spec05
                    Else
                        物料規格 = 物料規格 & " - " & spec05
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    Dim spec06 As String
                    spec06 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = spec06
                    Else
                        物料規格 = 物料規格 & " - " & spec06
                    End If
                End If

            ElseIf 清單_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB07" Then
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    Dim spec01 As String
                    spec01 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = spec01
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    Dim spec02 As String
                    spec02 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = spec02
                    Else
                        物料規格 = 物料規格 & " - " & spec02
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    Dim spec03 As String
                    spec03 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = spec03
                    Else
                        物料規格 = 物料規格 & " - " & spec03
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    Dim spec04 As String
                    spec04 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = spec04
                    Else
                        物料規格 = 物料規格 & " - " & spec04
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    Dim spec05 As String
                    spec05 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = spec05
                    Else
                        物料規格 = 物料規格 & " - " & spec05
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    Dim spec06 As String
                    spec06 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = spec06
                    Else
                        物料規格 = 物料規格 & " - " & spec06
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A7").Value.ToString <> "" Then
                    Dim spec07 As String
                    spec07 = AAA7 & "=" & 規格合併_dgv.Rows(0).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = spec07
                    Else
                        物料規格 = 物料規格 & " - " & spec07
                    End If
                End If

            ElseIf 清單_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB08" Then
                If 規格合併_dgv.Rows(0).Cells("A1").Value.ToString <> "" Then
                    Dim spec01 As String
                    spec01 = AAA1 & "=" & 規格合併_dgv.Rows(0).Cells("A1").Value.ToString
                    物料規格 = spec01
                End If
                If 規格合併_dgv.Rows(0).Cells("A2").Value.ToString <> "" Then
                    Dim spec02 As String
                    spec02 = AAA2 & "=" & 規格合併_dgv.Rows(0).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = spec02
                    Else
                        物料規格 = 物料規格 & " - " & spec02
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A3").Value.ToString <> "" Then
                    Dim spec03 As String
                    spec03 = AAA3 & "=" & 規格合併_dgv.Rows(0).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = spec03
                    Else
                        物料規格 = 物料規格 & " - " & spec03
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A4").Value.ToString <> "" Then
                    Dim spec04 As String
                    spec04 = AAA4 & "=" & 規格合併_dgv.Rows(0).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = spec04
                    Else
                        物料規格 = 物料規格 & " - " & spec04
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A5").Value.ToString <> "" Then
                    Dim spec05 As String
                    spec05 = AAA5 & "=" & 規格合併_dgv.Rows(0).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = spec05
                    Else
                        物料規格 = 物料規格 & " - " & spec05
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A6").Value.ToString <> "" Then
                    Dim spec06 As String
                    spec06 = AAA6 & "=" & 規格合併_dgv.Rows(0).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = spec06
                    Else
                        物料規格 = 物料規格 & " - " & spec06
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A7").Value.ToString <> "" Then
                    Dim spec07 As String
                    spec07 = AAA7 & "=" & 規格合併_dgv.Rows(0).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = spec07
                    Else
                        物料規格 = 物料規格 & " - " & spec07
                    End If
                End If
                If 規格合併_dgv.Rows(0).Cells("A8").Value.ToString <> "" Then
                    Dim spec08 As String
                    spec08 = AAA8 & "=" & 規格合併_dgv.Rows(0).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = spec08
                    Else
                        物料規格 = 物料規格 & " - " & spec08
                    End If
                End If
            End If
            清單_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next
        My.Forms.HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0         '數值歸零，避免影響其他DGV的顯示
        最終數 = 0
    End Sub

    ''' <summary>
    ''' Refills the warehouse choices with one item per 倉名 value read. Clearing first keeps a
    ''' repeated call from listing names twice.
    ''' </summary>
    Private Sub 指定倉庫_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_倉名_下拉清單()

        指定倉庫_cb.Items.Clear()
        Do While dr.Read = True									'資料庫比對開始直到結尾	
            指定倉庫_cb.Items.Add(dr("倉名"))
        Loop

        conn.Close()
    End Sub

    ''' <summary>
    ''' Reloads the language table into 語言_dgv through the field ds12. The binding is dropped before
    ''' the clear and refill so the grid never shows a half-cleared table.
    ''' </summary>
    Private Sub Set_語言()

        語言_dgv.DataSource = Nothing
        ds12.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        ''連結資料庫
        SQL_跨介面共用.SQL_系統語言導入()

        da.Fill(ds12)
        語言_dgv.DataSource = ds12.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Every language row is checked against each known key, and a match copies 內容 into one target.
    ''' The target is the form caption, a control's Text, an entry of the shared 表頭 array, or 對話框. A
    ''' later row with the same key overwrites an earlier one, and keys that are absent leave the
    ''' previous text in place.
    ''' </summary>
    Private Sub 語言轉換讀取()          '語言轉換的fun擴充，到時有要增加都放這邊

        Call Set_語言()
        conn.Close()

        For i = 0 To 語言_dgv.Rows.Count - 1

            ' This key sets the form's own title bar text.
            If 語言_dgv("控件", i).Value.ToString = "盤盈盤損審核" Then
                Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "同級別全資料_ch" Then
                同級別全資料_ch.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "指定倉庫_lb" Then
                指定倉庫_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "入庫單號_lb" Then
                入庫單號_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "確認收料入庫_bt" Then
                確認收料入庫_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "全部選擇_bt" Then
                全部選擇_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "確認收料入庫_tsm" Then
                確認收料入庫_tsm.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "依據入庫單號全部選擇_bt" Then
                依據入庫單號全部選擇_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "重新整理_tsm" Then
                重新整理_tsm.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "依據入庫單號全部選擇_tsm" Then
                依據入庫單號全部選擇_tsm.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "全部選擇_tsm" Then
                全部選擇_tsm.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "全部取消_tsm" Then
                全部取消_tsm.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "全部取消_bt" Then
                全部取消_bt.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "倉庫級別_lb" Then
                倉庫級別_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "倉庫編號_lb" Then
                倉庫編號_lb.Text = 語言_dgv("內容", i).Value.ToString
            End If

            ' The 表頭 entries set here are used elsewhere as grid column names. In this form,
            ' 表頭(13), 表頭(44) and 表頭(47) are read, so their translated text must equal the column
            ' names that the list query returns.
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_品名" Then
                表頭(12) = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_規格" Then
                表頭(13) = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_備註" Then
                表頭(14) = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單位" Then
                表頭(16) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_採購單號" Then
                表頭(24) = 語言_dgv("內容", i).Value.ToString
            End If

            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_選擇" Then
                表頭(44) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_入庫" Then
                表頭(45) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_出庫" Then
                表頭(46) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_倉儲單號" Then
                表頭(47) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_指定倉庫" Then
                表頭(48) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_狀態" Then
                表頭(71) = 語言_dgv("內容", i).Value.ToString
            End If
            ' These two keys fill 對話框, which the approval handler shows after it finishes.
            If 語言_dgv("控件", i).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv("內容", i).Value.ToString
            End If
            If 語言_dgv("控件", i).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv("內容", i).Value.ToString
            End If
        Next
    End Sub
    ''' <summary>
    ''' The form is attached to the main MDI window and maximized, and the flag entry H(512) is set
    ''' here and cleared on close. Language strings load first so 表頭 is ready before anything fills
    ''' the list. Spacing preferences then come from Acdr; if no row is read, the checkboxes keep
    ''' their designer state.
    ''' </summary>
    Private Sub 盤盈盤損審核_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        H(512) = True
        介面 = "H512"

        語言轉換讀取()
        SQL_電腦預設值.SQL_清單欄位查詢()
        ' CBool turns the stored spacing settings into checkbox states. These assignments fire no
        ' handler, because the spacing handlers are bound to Click, not CheckedChanged.
        If Acdr.Read = True Then
            小間距1_ch.Checked = CBool(Acdr("L_1_1"))
            中間距1_ch.Checked = CBool(Acdr("L_2_1"))
            大間距1_ch.Checked = CBool(Acdr("L_3_1"))
        End If
        Access1.Close()

        ' This grid only holds per-part values during Set_清單, so it is never shown.
        Me.規格合併_dgv.Visible = False

        指定倉庫_cb_下拉表單資料載入()

        ' Selecting index 0 raises SelectedIndexChanged, which loads the list. Otherwise the list
        ' stays empty until the user picks a warehouse.
        If 倉儲倉級1 = "1" Then
            指定倉庫_cb.SelectedIndex = 0
        End If

        ' The row font size is read from the main window's 字體_NUD each time, so it follows that
        ' control's current value.
        MyModule1.清單字體大小調整()
        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value(), Single))

    End Sub

    ''' <summary>
    ''' Resizing reapplies the same font, after the shared size adjustment has run.
    ''' </summary>
    Private Sub 盤盈盤損審核_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        MyModule1.清單字體大小調整()
        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(My.Forms.HX_VALMELOR_ERP_SYS.字體_NUD.Value(), Single))
    End Sub

    ''' <summary>
    ''' Bound to this form's Closed event despite its name. It clears the H(512) entry set in Load
    ''' and calls MyModule1.虛擬桌面開啟.
    ''' </summary>
    Private Sub 採購單詢價_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(512) = False
        MyModule1.虛擬桌面開啟()

    End Sub

    ''' <summary>
    ''' Language strings are re-read before the reload, so Set_清單 looks up columns by the refreshed
    ''' 表頭 names.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H512"
        語言轉換讀取()
        Call Set_清單()
    End Sub

    ''' <summary>
    ''' Turning Timer1 off and on again restarts its interval count, so together with timeNow = 0
    ''' any mouse movement restarts the idle countdown.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseMove        '閒置登出作業
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Key presses reset the idle countdown in the same way as mouse movement.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.KeyPress        '閒置登出作業
        timeNow = 0
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        My.Forms.HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The chosen warehouse name goes into PA6 before the lookup. If a row is found, its 倉級 and
    ''' 倉名編號 fill the two read-only boxes; otherwise they keep their old text. The list is reloaded
    ''' either way.
    ''' </summary>
    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text
        SQL_跨介面共用.SQL_指定倉儲_資料讀取()
        If dr.Read Then
            倉庫級別_tb.Text = dr("倉級")
            倉庫編號_tb.Text = dr("倉名編號")
        End If
        conn.Close()

        Call Set_清單()
    End Sub

    ''' <summary>
    ''' Clicks on the header row (index -1) are ignored. Any other click copies the row's 表頭(47)
    ''' value into 入庫單號_tb, reloads both pictures and flips the row's tick, whichever cell was
    ''' clicked.
    ''' </summary>
    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            入庫單號_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells(表頭(47)).Value

            ' Both pictures are cleared first, so a part with no stored image shows nothing rather
            ' than the previous row's image.
            Me.圖片檔1_pb.Image = Nothing
            Me.圖片檔2_pb.Image = Nothing

            ' PA2 takes the row's 料號原則 for the first image query. Each row read replaces the
            ' image, so only the last one returned stays.
            PA2 = 清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value
            SQL_跨介面共用.SQL_物料圖庫_圖檔讀取一()
            Do While dr.Read = True                                    '資料庫比對開始直到結尾	
                ' The empty array is replaced straight away by the stored bytes. The MemoryStream
                ' is left open because Image.FromStream needs its stream for as long as the image
                ' is used.
                Dim data1 As Byte() = New Byte(-1) {}
                data1 = CType(dr("圖檔"), Byte())
                Dim imagea1 As New MemoryStream(data1)
                圖片檔1_pb.Image = System.Drawing.Image.FromStream(imagea1)
            Loop
            conn.Close()
            圖片檔1_pb.SizeMode = PictureBoxSizeMode.Zoom

            ' PA3 takes the row's 圖檔編號 for the second image query, which follows the same
            ' last-row-wins pattern.
            PA3 = 清單_dgv.Rows(e.RowIndex).Cells("圖檔編號").Value
            SQL_跨介面共用.SQL_物料圖庫_圖檔讀取二()
            Do While dr.Read = True                                    '資料庫比對開始直到結尾	
                Dim data2 As Byte() = New Byte(-1) {}
                data2 = CType(dr("圖檔"), Byte())
                Dim imagea2 As New MemoryStream(data2)
                圖片檔2_pb.Image = System.Drawing.Image.FromStream(imagea2)
            Loop
            conn.Close()
            圖片檔2_pb.SizeMode = PictureBoxSizeMode.Zoom

        End If
        ' The toggle runs after the image loading, for every data-row click, so clicking anywhere
        ' on a row selects or deselects it.
        If 清單_dgv(表頭(44), e.RowIndex).Value = True Then
            清單_dgv(表頭(44), e.RowIndex).Value = False
        Else
            清單_dgv(表頭(44), e.RowIndex).Value = True
        End If
    End Sub

    ''' <summary>
    ''' After each row is painted, a 2-pixel blue line is drawn under it when its column 1 value
    ''' differs from the next row's value. This separates runs of rows that share that value. For
    ''' column 1 values X, X, Y, the line appears only under the second row. The last row has no
    ''' next row, so it is skipped, and Using disposes the pen on every Exit Sub.
    ''' </summary>
    Private Sub 清單_dgv_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles 清單_dgv.RowPostPaint
        Using LinePen As New Pen(Color.Blue, 2)
        If e.RowIndex = (清單_dgv.Rows.Count - 1) Then Exit Sub

        ''防呆
        If 清單_dgv.Item(1, e.RowIndex).Value.ToString <> 清單_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            ' The line starts after the row headers when they are visible. It ends at the visible
            ' columns' total width minus the horizontal scroll offset, so it tracks scrolling.
            Dim XStart As Integer = IIf(清單_dgv.RowHeadersVisible, 清單_dgv.RowHeadersWidth, 0)
            ' This is the bottom pixel row of the current row.
            Dim YStart As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim XEnd As Integer = XStart + 清單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, XStart, YStart, XEnd, YStart)
        Else
            Exit Sub
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Checking or unchecking this box reloads the list.
    ''' </summary>
    Private Sub 同級別全資料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 同級別全資料_ch.CheckedChanged
        Call Set_清單()
    End Sub

    ''' <summary>
    ''' Sets the shared DTP to today's date as year/month/day text before the approval calls run.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today(), "yyyy/MM/dd")
    End Sub

    ''' <summary>
    ''' The flag turns True as soon as one ticked row is found, and the scan stops there. With
    ''' nothing ticked, one of two fixed messages is shown depending on 系統語言, and nothing is sent.
    ''' </summary>
    Private Sub 確認收料入庫_bt_Click(sender As Object, e As EventArgs) Handles 確認收料入庫_bt.Click
        Dim 並沒有勾選資料 As Boolean = False
        For i = 0 To 清單_dgv.Rows.Count - 1
            If 清單_dgv.Rows(i).Cells(表頭(44)).Value = True Then
                並沒有勾選資料 = True
                Exit For
            End If
        Next
        If 並沒有勾選資料 = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("並沒有勾選資料!!")
            Else
                MsgBox("tidak ada data yang dipilih!!")
            End If
            Exit Sub
        End If

        ' Each ticked row's 資料流水號 goes into PA8 and is sent on its own, and unticked rows are
        ' skipped. If a call fails partway through, the rows before it have already been sent and
        ' the list is not reloaded.
        Call Set_日期格式轉換()
        For i = 0 To 清單_dgv.Rows.Count - 1
            資料數 = Me.清單_dgv.Rows.Count()                '進度條用資料數
            MyModule1.進度條()

            If 清單_dgv.Rows(i).Cells(表頭(44)).Value = True Then
                PA8 = 清單_dgv.Rows(i).Cells("資料流水號").Value
                SQL_倉儲系統管理.SQL_倉儲明細表_盤盈盤損審核作業()
                conn.Close()
            Else
                Continue For
            End If
        Next
        ' Reloading after all sends shows the list's new state and clears every tick.
        Set_清單()

        MsgBox(對話框(0))
        My.Forms.HX_VALMELOR_ERP_SYS.ToolStripProgressBar1.Value = 0         '數值歸零，避免影響其他DGV的顯示
        最終數 = 0
    End Sub

    ''' <summary>
    ''' Ticks every row, using the column named by 表頭(44).
    ''' </summary>
    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        For i = 0 To 清單_dgv.Rows.Count - 1
            清單_dgv.Rows(i).Cells(表頭(44)).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Unticks every row, using the column named by 表頭(44).
    ''' </summary>
    Private Sub 全部取消_bt_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click
        For i = 0 To 清單_dgv.Rows.Count - 1
            清單_dgv.Rows(i).Cells(表頭(44)).Value = False
        Next
    End Sub

    ''' <summary>
    ''' Hands off to the menu item, which holds the matching logic.
    ''' </summary>
    Private Sub 依據入庫單號全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 依據入庫單號全部選擇_bt.Click
        依據入庫單號全部選擇_tsm.PerformClick()
    End Sub

    ''' <summary>
    ''' Bound to Click, so only a user click runs it. Each spacing handler makes its box the only
    ''' checked one, saves that choice, and reloads so the new row height applies. Because of this,
    ''' Set_清單's exactly-one test always matches after any of these clicks.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False

        MyModule1.間距設定存檔_1()
        Set_清單()
    End Sub

    ''' <summary>
    ''' Medium spacing follows the same pattern, saved through 間距設定存檔_2.
    ''' </summary>
    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False

        MyModule1.間距設定存檔_2()
        Set_清單()
    End Sub

    ''' <summary>
    ''' Large spacing follows the same pattern, saved through 間距設定存檔_3.
    ''' </summary>
    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True

        MyModule1.間距設定存檔_3()
        Set_清單()
    End Sub

    ''' <summary>
    ''' An empty picture is ignored. Otherwise the image is handed over through the shared 圖片傳遞 and
    ''' the enlargement window opens as a modal dialog.
    ''' </summary>
    Private Sub 圖片檔1_pb_Click(sender As Object, e As EventArgs) Handles 圖片檔1_pb.Click
        If IsNothing(圖片檔1_pb.Image) Then
            Exit Sub
        Else
            圖片傳遞 = 圖片檔1_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list with the current warehouse and spacing settings.
    ''' </summary>
    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_清單()
    End Sub

    ''' <summary>
    ''' The menu items below forward to their buttons, so each action's logic exists in one place.
    ''' Button.PerformClick raises Click only when the button can be selected, so a hidden or
    ''' disabled button also silences its menu item.
    ''' </summary>
    Private Sub 確認收料入庫_tsm_Click(sender As Object, e As EventArgs) Handles 確認收料入庫_tsm.Click
        確認收料入庫_bt.PerformClick()
    End Sub

    Private Sub 全部選擇_tsm_Click(sender As Object, e As EventArgs) Handles 全部選擇_tsm.Click
        全部選擇_bt.PerformClick()
    End Sub

    Private Sub 全部取消_tsm_Click(sender As Object, e As EventArgs) Handles 全部取消_tsm.Click
        全部取消_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Ticks every row whose 表頭(47) value equals the text in 入庫單號_tb, and leaves other rows' ticks
    ''' as they were, so earlier selections remain. An empty text box matches rows whose value is
    ''' empty or DBNull.
    ''' </summary>
    Private Sub 依據入庫單號全部選擇_tsm_Click(sender As Object, e As EventArgs) Handles 依據入庫單號全部選擇_tsm.Click
        For i = 0 To 清單_dgv.Rows.Count - 1
            If 入庫單號_tb.Text = 清單_dgv.Rows(i).Cells(表頭(47)).Value.ToString Then
                清單_dgv.Rows(i).Cells(表頭(44)).Value = True
            Else
                Continue For
            End If
        Next

    End Sub
End Class
