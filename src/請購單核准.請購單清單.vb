' Loads the requisition list into the approval form's grids, lays out the visible columns, and
' rewrites each row's specification cell as one combined text. A query helper prepares da and the
' shared conn; the filled table is bound to both detail grids and conn is closed after each read.
' Spec-field labels come from a second lookup into dr and are held in AAA1 to AAA8 while rows are
' processed. The combined text goes back into the 表頭(13) cell, and then Set_請購單清單1 runs.
Imports Microsoft.VisualBasic.ApplicationServices
Imports DotNetBarcode

Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Main list grid; the layout and spec rewriting below act on this grid only.
    ''' </summary>
    Friend WithEvents 請購明細_dgv As DataGridView
    ''' <summary>
    ''' Bound to the same DataTable as 請購明細_dgv, so both grids show one set of rows.
    ''' </summary>
    Friend WithEvents 請購明細1_dgv As DataGridView
    ''' <summary>
    ''' The three spacing boxes pick the row height only when exactly one of them is checked.
    ''' </summary>
    Friend WithEvents 大間距_ch As CheckBox
    Friend WithEvents 中間距_ch As CheckBox
    Friend WithEvents 小間距_ch As CheckBox
    ''' <summary>
    ''' When checked, each spec value is prefixed with its label as "label=value".
    ''' </summary>
    Friend WithEvents 詳細資料2_ch As CheckBox

    ''' <summary>
    ''' Working buffer for one row's combined spec text; reset to empty at the start of each row.
    ''' </summary>
    Dim 物料規格 As String

    ''' <summary>
    ''' Rebuilds the list from the database. The column indexes below assume the query returns at
    ''' least 20 columns in a fixed order.
    ''' </summary>
    Private Sub Set_請購單清單()
        Dim ds As New DataSet
        請購明細_dgv.DataSource = Nothing
        ds.Clear()
        請購明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購明細_dgv.ColumnHeadersHeight = 25
        請購明細_dgv.AllowUserToAddRows = False
        ' Example: only 中間距 checked gives 35. With two or none checked, no branch matches and the
        ' previous template height stays. The template must be set before binding because it
        ' applies to rows created afterwards.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            請購明細_dgv.RowTemplate.Height = 65
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            請購明細_dgv.RowTemplate.Height = 35
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            請購明細_dgv.RowTemplate.Height = 25
        End If
        ' Must run before Fill, since it prepares da and opens conn.
        SQL_建築物料請購單核准_請購單清單()
        da.Fill(ds)
        請購明細_dgv.DataSource = ds.Tables(0)
        請購明細1_dgv.DataSource = ds.Tables(0)
        conn.Close()
        請購明細_dgv.Columns(0).Visible = False
        請購明細_dgv.Columns(1).FillWeight = 80
        請購明細_dgv.Columns(2).FillWeight = 250
        請購明細_dgv.Columns(3).FillWeight = 250
        請購明細_dgv.Columns(4).FillWeight = 120
        請購明細_dgv.Columns(5).FillWeight = 80
        請購明細_dgv.Columns(6).FillWeight = 80
        請購明細_dgv.Columns(7).FillWeight = 120
        請購明細_dgv.Columns(8).Visible = False
        請購明細_dgv.Columns(9).Visible = False
        請購明細_dgv.Columns(10).Visible = False
        請購明細_dgv.Columns(11).Visible = False
        請購明細_dgv.Columns(12).Visible = False
        請購明細_dgv.Columns(13).Visible = False
        請購明細_dgv.Columns(14).Visible = False
        請購明細_dgv.Columns(15).Visible = False
        請購明細_dgv.Columns(16).Visible = False
        請購明細_dgv.Columns(17).Visible = False
        請購明細_dgv.Columns(18).Visible = False
        請購明細_dgv.Columns(19).Visible = False
        請購明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        請購明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.Columns(0).ReadOnly = True
        請購明細_dgv.Columns(1).ReadOnly = True
        請購明細_dgv.Columns(2).ReadOnly = True
        請購明細_dgv.Columns(3).ReadOnly = True
        請購明細_dgv.Columns(4).ReadOnly = False
        請購明細_dgv.Columns(6).ReadOnly = True
        請購明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' Outside low-speed mode, column 20 is shown and 圖檔 must be an image column, or the cast
        ' on the next lines fails.
        If 低網速模式 = False Then
            請購明細_dgv.Columns(20).FillWeight = 80
            請購明細_dgv.Columns(20).Visible = True
            Dim col As DataGridViewImageColumn = 請購明細_dgv.Columns("圖檔")
            col.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' The count check keeps this branch from indexing a column 20 that the result may not
            ' contain.
            If 請購明細_dgv.Columns.Count = 21 Then
                請購明細_dgv.Columns(20).Visible = False
            End If
        End If
        請購明細_dgv.PerformLayout()
        ' Reset so no labels from an earlier load carry into this one.
        AAA1 = ""
        AAA2 = ""
        AAA3 = ""
        AAA4 = ""
        AAA5 = ""
        AAA6 = ""
        AAA7 = ""
        AAA8 = ""
        ' Labels are looked up only when 規格庫抬頭指定 changes from the row above. Example: header
        ' values X, X, Y, X trigger lookups on rows 0, 2 and 3, three queries instead of four.
        For ib As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            If ib = 0 Then
                PA3 = 請購明細_dgv.Rows(ib).Cells("規格庫抬頭指定").Value
                SQL_規格庫抬頭讀取()
                ' If the lookup finds no row, AAA1 to AAA8 keep their earlier values: empty for
                ' the first row, otherwise the previous header's labels.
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
                ' Same header as the previous row: the labels already in AAA1 to AAA8 are reused.
                If 請購明細_dgv.Rows(ib).Cells("規格庫抬頭指定").Value.ToString = 請購明細_dgv.Rows(ib - 1).Cells("規格庫抬頭指定").Value.ToString Then

                Else
                    PA3 = 請購明細_dgv.Rows(ib).Cells("規格庫抬頭指定").Value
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
            ' Only non-empty fields are joined, with "、" between them. Example: 表頭(13) = "30", A2
            ' empty, A3 = "W", with labels L1 and L3. Checked, this gives "L1=30、L3=W"; unchecked,
            ' it gives "30、W".
            If 詳細資料2_ch.Checked = True Then
                Dim aa, bb, cc, dd, ee, ff, gg, hh As String
                ' The first field is read from the 表頭(13) column, which is the same cell the
                ' combined text later overwrites.
                If 請購明細_dgv.Rows(ib).Cells(表頭(13)).Value.ToString <> "" Then
                    aa = AAA1 & "=" & 請購明細_dgv.Rows(ib).Cells(表頭(13)).Value.ToString
                    物料規格 = aa
                End If
                If 請購明細_dgv.Rows(ib).Cells("A2").Value.ToString <> "" Then
                    bb = AAA2 & "=" & 請購明細_dgv.Rows(ib).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = bb
                    Else
                        物料規格 = 物料規格 & "、" & bb
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A3").Value.ToString <> "" Then
                    cc = AAA3 & "=" & 請購明細_dgv.Rows(ib).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = cc
                    Else
                        物料規格 = 物料規格 & "、" & cc
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A4").Value.ToString <> "" Then
                    dd = AAA4 & "=" & 請購明細_dgv.Rows(ib).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = dd
                    Else
                        物料規格 = 物料規格 & "、" & dd
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A5").Value.ToString <> "" Then
                    ee = AAA5 & "=" & 請購明細_dgv.Rows(ib).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = ee
                    Else
                        物料規格 = 物料規格 & "、" & ee
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A6").Value.ToString <> "" Then
                    ff = AAA6 & "=" & 請購明細_dgv.Rows(ib).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = ff
                    Else
                        物料規格 = 物料規格 & "、" & ff
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A7").Value.ToString <> "" Then
                    gg = AAA7 & "=" & 請購明細_dgv.Rows(ib).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = gg
                    Else
                        物料規格 = 物料規格 & "、" & gg
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A8").Value.ToString <> "" Then
                    hh = AAA8 & "=" & 請購明細_dgv.Rows(ib).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = hh
                    Else
                        物料規格 = 物料規格 & "、" & hh
                    End If
                End If
            Else
                ' Same joining as above, but values only, with no labels.
                Dim aa, bb, cc, dd, ee, ff, gg, hh As String
                If 請購明細_dgv.Rows(ib).Cells(表頭(13)).Value.ToString <> "" Then
                    aa = 請購明細_dgv.Rows(ib).Cells(表頭(13)).Value.ToString
                    物料規格 = aa
                End If
                If 請購明細_dgv.Rows(ib).Cells("A2").Value.ToString <> "" Then
                    bb = 請購明細_dgv.Rows(ib).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = bb
                    Else
                        物料規格 = 物料規格 & "、" & bb
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A3").Value.ToString <> "" Then
                    cc = 請購明細_dgv.Rows(ib).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = cc
                    Else
                        物料規格 = 物料規格 & "、" & cc
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A4").Value.ToString <> "" Then
                    dd = 請購明細_dgv.Rows(ib).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = dd
                    Else
                        物料規格 = 物料規格 & "、" & dd
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A5").Value.ToString <> "" Then
                    ee = 請購明細_dgv.Rows(ib).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = ee
                    Else
                        物料規格 = 物料規格 & "、" & ee
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A6").Value.ToString <> "" Then
                    ff = 請購明細_dgv.Rows(ib).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = ff
                    Else
                        物料規格 = 物料規格 & "、" & ff
                    End If
                End If
                If 請購明細_dgv.Rows(ib).Cells("A7").Value.ToString <> "" Then
                    gg = 請購明細_dgv.Rows(ib).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = gg
                    Else
                        物料規格 = 物料規格 & "、" & gg
                    End If
                End If
                ' Fields are added in fixed order, first field then A2 to A8, so the output order
                ' never depends on which fields are empty.
                If 請購明細_dgv.Rows(ib).Cells("A8").Value.ToString <> "" Then
                    hh = 請購明細_dgv.Rows(ib).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = hh
                    Else
                        物料規格 = 物料規格 & "、" & hh
                    End If
                End If
            End If
            請購明細_dgv.Rows(ib).Cells(表頭(13)).Value = 物料規格
        Next
        ' Runs after every row has its combined text, so the second setup sees the rewritten
        ' values.
        Set_請購單清單1()
    End Sub

End Class
