' Loads the not-yet-stored receiving rows into 未入庫_dgv, sets up its columns, and rewrites each
' row's spec cell as one joined text. Set_準備指定入庫清單 hands KKKJJ2 to the query through PA14 and
' fills a DataSet through the shared da. It then sets column widths, visibility and edit rights by
' position and name. Last, it walks the rows, loading the header labels AAA1 to AAA8 through PA3
' and dr, and building 物料規格 from them. The shared members PA14, PA3, da, dr and conn must be set
' and read in the order this method uses them.
Imports System.Data.OleDb
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its only use here is as the filter value copied into PA14 before the query runs.
    ''' </summary>
    Dim KKKJJ2 As String
    ''' <summary>
    ''' Per-row work buffer: it is reset to empty for each row and ends up written into that row's
    ''' 表頭(13) cell.
    ''' </summary>
    Dim 物料規格 As String

    Friend WithEvents 未入庫_dgv As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The three spacing boxes choose the row height only when exactly one of them is checked; with
    ''' none or several checked, the template keeps whatever height it had before.
    ''' </summary>
    Friend WithEvents 大間距_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 中間距_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 小間距_ch As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Chooses whether each spec value is written with its header label and "=" in front, or as the
    ''' bare value.
    ''' </summary>
    Friend WithEvents 詳細資料2_ch As System.Windows.Forms.CheckBox

    Private Sub Set_準備指定入庫清單()
        ' A new DataSet each call, and clearing DataSource first, make the grid rebuild its
        ' columns from the new table rather than keep the old binding.
        Dim ds As New DataSet
        未入庫_dgv.DataSource = Nothing

        ds.Clear()
        未入庫_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未入庫_dgv.ColumnHeadersHeight = 25

        未入庫_dgv.AllowUserToAddRows = False
        ' Example: only 中間距_ch checked gives rows 45 pixels high; RowTemplate applies to the rows
        ' created when the table is bound below.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            未入庫_dgv.RowTemplate.Height = 65
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            未入庫_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            未入庫_dgv.RowTemplate.Height = 25
        End If
        ' PA14 must hold the filter before the query routine is called, and the fill relies on
        ' that routine leaving da ready.
        PA14 = KKKJJ2

        SQL_建築物料來料驗收與指定入庫_未入庫()
        da.Fill(ds)

        未入庫_dgv.DataSource = ds.Tables(0)
        ' The connection is shared and closed after each use. The column settings below address at
        ' least 16 columns by index plus several by name, so they depend on the query's fixed
        ' column order and names.
        conn.Close()
        未入庫_dgv.Columns(0).FillWeight = 50
        未入庫_dgv.Columns(1).FillWeight = 170
        未入庫_dgv.Columns(3).FillWeight = 250
        未入庫_dgv.Columns(4).FillWeight = 250
        未入庫_dgv.Columns(5).FillWeight = 250
        未入庫_dgv.Columns(6).FillWeight = 90
        未入庫_dgv.Columns(7).FillWeight = 90
        未入庫_dgv.Columns(8).Visible = False
        未入庫_dgv.Columns(9).Visible = False
        未入庫_dgv.Columns(10).Visible = False
        未入庫_dgv.Columns(11).Visible = False
        未入庫_dgv.Columns(12).Visible = False
        未入庫_dgv.Columns(13).FillWeight = 80
        未入庫_dgv.Columns(14).Visible = False
        未入庫_dgv.Columns(15).Visible = False
        未入庫_dgv.Columns("A2").Visible = False
        未入庫_dgv.Columns("A3").Visible = False
        未入庫_dgv.Columns("A4").Visible = False
        未入庫_dgv.Columns("A5").Visible = False
        未入庫_dgv.Columns("A6").Visible = False
        未入庫_dgv.Columns("A7").Visible = False
        未入庫_dgv.Columns("A8").Visible = False
        未入庫_dgv.Columns("規格庫編號").Visible = False
        未入庫_dgv.Columns("規格庫抬頭指定").Visible = False
        未入庫_dgv.Columns(2).FillWeight = 100
        未入庫_dgv.Columns(1).ReadOnly = True
        未入庫_dgv.Columns(3).ReadOnly = True
        未入庫_dgv.Columns(4).ReadOnly = True
        未入庫_dgv.Columns(5).ReadOnly = False
        未入庫_dgv.Columns(6).ReadOnly = True
        未入庫_dgv.Columns(7).ReadOnly = True
        未入庫_dgv.Columns(0).ReadOnly = False
        未入庫_dgv.Columns(12).ReadOnly = True
        未入庫_dgv.Columns(13).ReadOnly = True
        未入庫_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        未入庫_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        未入庫_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Sets the cell in the column named by 表頭(44) to False on every row, so each list starts
        ' with that value cleared.
        For I = 0 To 未入庫_dgv.Rows.Count - 1
            未入庫_dgv.Rows(I).Cells(表頭(44)).Value = False
        Next

        ' In normal mode, column 15 is shown and the "圖檔" images are zoomed to fit their cells. In
        ' 低網速模式, column 16 is hidden, but only when the table has exactly 17 columns.
        If 低網速模式 = False Then
            未入庫_dgv.Columns(15).FillWeight = 80
            未入庫_dgv.Columns(15).Visible = True
            ' CType throws if "圖檔" was not bound as an image column.
            Dim NewCol As DataGridViewImageColumn = CType(未入庫_dgv.Columns("圖檔"), DataGridViewImageColumn)
            NewCol.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 未入庫_dgv.Columns.Count = 17 Then
                未入庫_dgv.Columns(16).Visible = False
            End If
        End If
        未入庫_dgv.PerformLayout()

        ' The header labels are cached across rows and reloaded only when 規格庫抬頭指定 differs from the
        ' row above. For values X, X, Y, X the lookups run at rows 0, 2 and 3, so sorting by that
        ' column keeps lookups to one per group.
        For I = 0 To 未入庫_dgv.Rows.Count - 1
            If I = 0 Then
                ' The labels are blanked before each lookup, so a header that returns no record
                ' gives empty labels instead of the previous group's labels.
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""

                ' PA3 must be set before SQL_規格庫抬頭讀取 runs, because that routine reads the header
                ' through dr.
                PA3 = 未入庫_dgv.Rows(I).Cells("規格庫抬頭指定").Value
                SQL_規格庫抬頭讀取()
                ' Only the first record is read; A1 to A8 fill AAA1 to AAA8 in that order.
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
                ' The connection is closed after each header read, before the next row or query
                ' reuses it.
                conn.Close()
            Else
                ' The two rows are compared as text, so values that print the same count as the
                ' same header and trigger no lookup.
                If 未入庫_dgv.Rows(I).Cells("規格庫抬頭指定").Value.ToString <> 未入庫_dgv.Rows(I - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""

                    PA3 = 未入庫_dgv.Rows(I).Cells("規格庫抬頭指定").Value
                    SQL_規格庫抬頭讀取()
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
            ' Labelled form, example: AAA1 = "L" with 表頭(13) = "100", AAA2 = "W" with A2 = "20",
            ' and A3 to A8 empty gives "L=100、W=20".
            If 詳細資料2_ch.Checked = True Then
                ' The 表頭(13) cell is both the first spec value read here and the cell the finished
                ' text is written back to.
                If 未入庫_dgv.Rows(I).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AA1 As String = AAA1 & "=" & 未入庫_dgv.Rows(I).Cells(表頭(13)).Value.ToString
                    物料規格 = AA1
                End If
                ' Empty values are skipped, and "、" is added only between non-empty pieces, so the
                ' text never starts or ends with a separator.
                If 未入庫_dgv.Rows(I).Cells("A2").Value.ToString <> "" Then
                    Dim AA2 As String = AAA2 & "=" & 未入庫_dgv.Rows(I).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AA2
                    Else
                        物料規格 = 物料規格 & "、" & AA2
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A3").Value.ToString <> "" Then
                    Dim AA3 As String = AAA3 & "=" & 未入庫_dgv.Rows(I).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AA3
                    Else
                        物料規格 = 物料規格 & "、" & AA3
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A4").Value.ToString <> "" Then
                    Dim AA4 As String = AAA4 & "=" & 未入庫_dgv.Rows(I).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AA4
                    Else
                        物料規格 = 物料規格 & "、" & AA4
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A5").Value.ToString <> "" Then
                    Dim AA5 As String = AAA5 & "=" & 未入庫_dgv.Rows(I).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AA5
                    Else
                        物料規格 = 物料規格 & "、" & AA5
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A6").Value.ToString <> "" Then
                    Dim AA6 As String = AAA6 & "=" & 未入庫_dgv.Rows(I).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AA6
                    Else
                        物料規格 = 物料規格 & "、" & AA6
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A7").Value.ToString <> "" Then
                    Dim AA7 As String = AAA7 & "=" & 未入庫_dgv.Rows(I).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AA7
                    Else
                        物料規格 = 物料規格 & "、" & AA7
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A8").Value.ToString <> "" Then
                    Dim AA8 As String = AAA8 & "=" & 未入庫_dgv.Rows(I).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AA8
                    Else
                        物料規格 = 物料規格 & "、" & AA8
                    End If
                End If

            Else
                ' Plain form: with the same values as above, the result is "100、20".
                If 未入庫_dgv.Rows(I).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AA1 As String = 未入庫_dgv.Rows(I).Cells(表頭(13)).Value.ToString
                    物料規格 = AA1
                End If
                If 未入庫_dgv.Rows(I).Cells("A2").Value.ToString <> "" Then
                    Dim AA2 As String = 未入庫_dgv.Rows(I).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AA2
                    Else
                        物料規格 = 物料規格 & "、" & AA2
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A3").Value.ToString <> "" Then
                    Dim AA3 As String = 未入庫_dgv.Rows(I).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AA3
                    Else
                        物料規格 = 物料規格 & "、" & AA3
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A4").Value.ToString <> "" Then
                    Dim AA4 As String = 未入庫_dgv.Rows(I).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AA4
                    Else
                        物料規格 = 物料規格 & "、" & AA4
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A5").Value.ToString <> "" Then
                    Dim AA5 As String = 未入庫_dgv.Rows(I).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AA5
                    Else
                        物料規格 = 物料規格 & "、" & AA5
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A6").Value.ToString <> "" Then
                    Dim AA6 As String = 未入庫_dgv.Rows(I).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AA6
                    Else
                        物料規格 = 物料規格 & "、" & AA6
                    End If
                End If
                If 未入庫_dgv.Rows(I).Cells("A7").Value.ToString <> "" Then
                    Dim AA7 As String = 未入庫_dgv.Rows(I).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AA7
                    Else
                        物料規格 = 物料規格 & "、" & AA7
                    End If
                End If
                ' A8 is the last piece; the joined text then replaces the original 表頭(13) value
                ' for this row.
                If 未入庫_dgv.Rows(I).Cells("A8").Value.ToString <> "" Then
                    Dim AA8 As String = 未入庫_dgv.Rows(I).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AA8
                    Else
                        物料規格 = 物料規格 & "、" & AA8
                    End If
                End If
            End If
            未入庫_dgv.Rows(I).Cells(表頭(13)).Value = 物料規格
        Next
    End Sub
End Class
