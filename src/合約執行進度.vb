' Shows contract progress as a grid of contracts loaded from the database. Each row gets a
' warranty expiry text, a filled-in contract number and client where missing, a party label, and
' eight SOP stage images picked from resources _1_122 to _1_125. A client combo is built from two
' client queries. Load reads the language table into the 表頭 and 對話框 entries before Shown builds
' the combo and first fills the grid, since Set_清單 finds columns by those 表頭 names. Clicking a row
' copies its key values into 合約號_tb and PA18 to PA21 and repaints eight picture boxes with the
' same stage rules. Each fill goes through the shared da and conn.
Imports System.ComponentModel

Public Class 合約執行進度

    ''' <summary>
    ''' Kept at form level, unlike the per-call DataSets in the other Set_ methods, so Set_語言 clears
    ''' and refills this same object on every language load.
    ''' </summary>
    Dim ds8 As New DataSet '語言轉換動用
    ''' <summary>
    ''' Holds two entries, indexes 0 and 1, which 語言轉換讀取 fills from the 對話框1 and 對話框2 rows. Set_清單
    ''' writes them into the warranty column when a row has no 表頭(152) value or no acceptance date.
    ''' </summary>
    Dim 對話框(1) As String '語言轉換動用

    ''' <summary>
    ''' Rebinds 甲方1_dgv to a fresh result through the shared adapter. 甲方_cb_下拉表單資料載入 reads column 0
    ''' of this grid, so it must run before that merge.
    ''' </summary>
    Private Sub Set_甲方1()
        Dim ds As New DataSet
        甲方1_dgv.DataSource = Nothing
        ds.Clear()
        甲方1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        甲方1_dgv.ColumnHeadersHeight = 25
        甲方1_dgv.AllowUserToAddRows = False
        SQL_業務系統管理.SQL_甲1()
        da.Fill(ds)
        甲方1_dgv.DataSource = ds.Tables(0)
        ' The shared connection is closed after each fill, so the next helper starts from a closed
        ' connection.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Same steps as Set_甲方1, but for the second client source, bound to 甲方2_dgv.
    ''' </summary>
    Private Sub Set_甲方2()
        Dim ds As New DataSet
        甲方2_dgv.DataSource = Nothing
        ds.Clear()
        甲方2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        甲方2_dgv.ColumnHeadersHeight = 25
        甲方2_dgv.AllowUserToAddRows = False
        SQL_業務系統管理.SQL_甲2()
        da.Fill(ds)
        甲方2_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds 合約清單_dgv in three steps: it binds the list query, fills derived cells row by row,
    ''' then sorts, hides helper columns and sizes the visible ones. The SOP columns, the payment
    ''' and ratio columns and the three 表頭 columns must all exist in the query result, or the
    ''' lookups by name fail.
    ''' </summary>
    Private Sub Set_清單()
        Dim ds As New DataSet
        合約清單_dgv.DataSource = Nothing
        ds.Clear()
        合約清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約清單_dgv.ColumnHeadersHeight = 40
        合約清單_dgv.AllowUserToAddRows = False
        ' SQL2 is set ahead of the list query: 工程名稱_中 for 繁體中文 and 工程名稱_英 for any other language.
        ' A language change therefore needs a new Set_清單 call.
        If 系統語言 = "繁體中文" Then
            SQL2 = "工程名稱_中"
        Else
            SQL2 = "工程名稱_英"
        End If
        SQL_業務系統管理.SQL_合約清單查詢()
        da.Fill(ds)
        合約清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        合約清單_dgv.Columns("驗收完成日期").Visible = False
        合約清單_dgv.Columns("保固期限").Visible = False
        ' Rows are processed in bound order before the sort below. Each cell is read through
        ' ToString, and a database null converts to an empty string, so the empty checks also
        ' catch missing values.
        For i = 0 To 合約清單_dgv.Rows.Count - 1
            ' The warranty column 表頭(116) gets 對話框(0) when 表頭(152) is empty and 對話框(1) when there
            ' is no acceptance date. Otherwise it gets the acceptance date plus 保固期限 months.
            ' Example: an acceptance on the 31st with 保固期限 1 gives the last day of the next month,
            ' because AddMonths clamps to the month's length. A non-numeric 保固期限 makes CInt throw.
            If 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells(表頭(116)).Value = 對話框(0)
            Else
                If 合約清單_dgv.Rows(i).Cells("驗收完成日期").Value.ToString = "" Then
                    合約清單_dgv.Rows(i).Cells(表頭(116)).Value = 對話框(1)
                Else
                    ' The date is parsed through DTP1, so that control is left showing the
                    ' acceptance date of the last row processed.
                    DTP1.Value = CDate(合約清單_dgv.Rows(i).Cells("驗收完成日期").Value.ToString)
                    合約清單_dgv.Rows(i).Cells(表頭(116)).Value = Format(DTP1.Value.AddMonths(CInt(合約清單_dgv.Rows(i).Cells("保固期限").Value.ToString)), "yyyy/MM/dd")
                End If
            End If
            ' A row with no contract number in 表頭(134) takes it from AB2, and takes its 甲方, 日期 and
            ' 序號 from B1, B2 and B3. The sort on 日期 below therefore sees these filled values.
            If 合約清單_dgv.Rows(i).Cells(表頭(134)).Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells(表頭(134)).Value = 合約清單_dgv.Rows(i).Cells("AB2").Value.ToString
                合約清單_dgv.Rows(i).Cells("甲方").Value = 合約清單_dgv.Rows(i).Cells("B1").Value.ToString
                合約清單_dgv.Rows(i).Cells("日期").Value = 合約清單_dgv.Rows(i).Cells("B2").Value.ToString
                合約清單_dgv.Rows(i).Cells("序號").Value = 合約清單_dgv.Rows(i).Cells("B3").Value.ToString
            End If
            ' 乙方 becomes one of two fixed labels, chosen by whether the first seven characters of
            ' the contract number exactly equal the first label. A shorter number simply fails the
            ' match.
            If Strings.Left(合約清單_dgv.Rows(i).Cells(表頭(134)).Value.ToString, 7) = "MIVETRO" Then
                合約清單_dgv.Rows(i).Cells("乙方").Value = "MIVETRO"
            Else
                合約清單_dgv.Rows(i).Cells("乙方").Value = "VALMELOR"
            End If
            ' Empty ratio and payment cells are set to the text "0.0000" because every stage rule
            ' below compares strings against exactly that text. A stored value written any other
            ' way, such as "0", counts as nonzero.
            If 合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("第一期比例").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("第二期比例").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("第三期比例").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("第四期比例").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("第五期比例").Value = "0.0000"
            End If
            ' Each payment pairs with one ratio: 預付款 with 第一期比例 for SOP3, 到貨款 with 第二期比例 for SOP4,
            ' 施工款 with 第三期比例 for SOP5, 驗收款 with 第四期比例 for SOP6 and 保留款 with 第五期比例 for SOP7. With
            ' 表頭(152) filled, both nonzero gives _1_125, ratio only gives _1_123 and neither gives
            ' _1_124. A payment with a zero ratio gives _1_122 whatever 表頭(152) holds.
            If 合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("預付款").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("到貨款").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("施工款").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("驗收款").Value = "0.0000"
            End If
            If 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("保留款").Value = "0.0000"
            End If
            ' The four 報價 and 表頭(152) branches cover every combination, so SOP1 and SOP2 are
            ' always set, but only the both-empty case also sets SOP3 to SOP8 to _1_124. SOP8
            ' later takes _1_123 when all five payments are "0.0000", _1_125 when any is not, and
            ' _1_124 whenever 表頭(152) is empty. Example: 報價 filled, 表頭(152) empty and 第一期比例
            ' nonzero matches no SOP3 branch, so that cell keeps its existing value.
            If 合約清單_dgv.Rows(i).Cells("報價").Value.ToString = "" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_124
                合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_124
            ElseIf 合約清單_dgv.Rows(i).Cells("報價").Value.ToString <> "" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString = "" Then
                合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_123
                合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_125
            ElseIf 合約清單_dgv.Rows(i).Cells("報價").Value.ToString = "" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_125
                合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_123
            ElseIf 合約清單_dgv.Rows(i).Cells("報價").Value.ToString <> "" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP1/報價").Value = My.Resources._1_123
                合約清單_dgv.Rows(i).Cells("SOP2/立約").Value = My.Resources._1_123
            End If
            '-------------------------------
            If 合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_125
            ElseIf 合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_123
            ElseIf 合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_124
            ElseIf 合約清單_dgv.Rows(i).Cells("第一期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" Then
                合約清單_dgv.Rows(i).Cells("SOP3/收訂").Value = My.Resources._1_122
            End If
            '-------------------------------
            If 合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_125
            ElseIf 合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_123
            ElseIf 合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_124
            ElseIf 合約清單_dgv.Rows(i).Cells("第二期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" Then
                合約清單_dgv.Rows(i).Cells("SOP4/到料").Value = My.Resources._1_122
            End If
            '-------------------------------
            If 合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_125
            ElseIf 合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_123
            ElseIf 合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_124
            ElseIf 合約清單_dgv.Rows(i).Cells("第三期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" Then
                合約清單_dgv.Rows(i).Cells("SOP5/施工").Value = My.Resources._1_122
            End If
            '-------------------------------
            If 合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_125
            ElseIf 合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_123
            ElseIf 合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_124
            ElseIf 合約清單_dgv.Rows(i).Cells("第四期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" Then
                合約清單_dgv.Rows(i).Cells("SOP6/驗收").Value = My.Resources._1_122
            End If
            '-------------------------------
            If 合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_125
            ElseIf 合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_123
            ElseIf 合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_124
            ElseIf 合約清單_dgv.Rows(i).Cells("第五期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000" Then
                合約清單_dgv.Rows(i).Cells("SOP7/保固").Value = My.Resources._1_122
            End If
            '-------------------------------
            If 合約清單_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_123
            ElseIf (合約清單_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000") And 合約清單_dgv.Rows(i).Cells(表頭(152)).Value.ToString <> "" Then
                合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_125
            Else
                合約清單_dgv.Rows(i).Cells("SOP8/結案").Value = My.Resources._1_124
            End If
        Next

        '-------------------------------------------------
        '-------------------設定排列方式-------------------
        '-------------------------------------------------
        合約清單_dgv.Sort(合約清單_dgv.Columns("日期"), System.ComponentModel.ListSortDirection.Descending)
        ' After the descending sort on 日期, the columns at positions 3 through 21 are hidden. These
        ' positions come from the query's column order. The row-click handler reads positions 14
        ' to 20 by index, so reordering the query's columns shifts both.
        For i = 3 To 21
            合約清單_dgv.Columns(i).Visible = False
        Next i
        合約清單_dgv.Columns(0).FillWeight = 45
        合約清單_dgv.Columns(1).FillWeight = 165
        合約清單_dgv.Columns(2).FillWeight = 70
        合約清單_dgv.Columns("SOP1/報價").FillWeight = 20
        合約清單_dgv.Columns("SOP2/立約").FillWeight = 20
        合約清單_dgv.Columns("SOP3/收訂").FillWeight = 20
        合約清單_dgv.Columns("SOP4/到料").FillWeight = 20
        合約清單_dgv.Columns("SOP5/施工").FillWeight = 20
        合約清單_dgv.Columns("SOP6/驗收").FillWeight = 20
        合約清單_dgv.Columns("SOP7/保固").FillWeight = 20
        合約清單_dgv.Columns("SOP8/結案").FillWeight = 20
        合約清單_dgv.PerformLayout()
        ' CType requires each SOP column to be a DataGridViewImageColumn, which the grid generates
        ' only when the query returns those columns with an image-compatible type; otherwise the
        ' cast throws InvalidCastException.
        Dim column1 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP1/報價"), DataGridViewImageColumn)
        Dim column2 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP2/立約"), DataGridViewImageColumn)
        Dim column3 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP3/收訂"), DataGridViewImageColumn)
        Dim column4 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP4/到料"), DataGridViewImageColumn)
        Dim column5 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP5/施工"), DataGridViewImageColumn)
        Dim column6 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP6/驗收"), DataGridViewImageColumn)
        Dim column7 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP7/保固"), DataGridViewImageColumn)
        Dim column8 As DataGridViewImageColumn = CType(合約清單_dgv.Columns("SOP8/結案"), DataGridViewImageColumn)
        ' Zoom scales each stage image to fit its narrow column, whose FillWeight is 20.
        column1.ImageLayout = DataGridViewImageCellLayout.Zoom
        column2.ImageLayout = DataGridViewImageCellLayout.Zoom
        column3.ImageLayout = DataGridViewImageCellLayout.Zoom
        column4.ImageLayout = DataGridViewImageCellLayout.Zoom
        column5.ImageLayout = DataGridViewImageCellLayout.Zoom
        column6.ImageLayout = DataGridViewImageCellLayout.Zoom
        column7.ImageLayout = DataGridViewImageCellLayout.Zoom
        column8.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub

    ''' <summary>
    ''' Builds the client list: a blank first item, every 甲方1 name, then the 甲方2 names not already
    ''' in 甲方1. Duplicates inside either source are kept. k1 is sized to hold both sources.
    ''' </summary>
    Private Sub 甲方_cb_下拉表單資料載入()
        ' Both client grids are refreshed first because the merge below reads their rows, not the
        ' database.
        Set_甲方1()
        Set_甲方2()
        甲方_cb.Items.Clear()
        Dim 比對 As Boolean
        Dim List As Integer
        List = 0
        甲方_cb.Items.Add("")
        ' VB array bounds are inclusive, so this array holds count1 + count2 + 1 entries, one more
        ' than the loops can ever write.
        Dim k1(甲方1_dgv.Rows.Count + 甲方2_dgv.Rows.Count) As String
        For k = 0 To 甲方1_dgv.Rows.Count - 1
            k1(List) = 甲方1_dgv.Rows(k).Cells(0).Value.ToString
            List = List + 1
        Next
        ' Each 甲方2 name is compared with every 甲方1 name by exact, case-sensitive string equality,
        ' and a match clears 比對 and ends the inner scan. Example: 甲方1 {A, B} and 甲方2 {B, C, C}
        ' give the items "", A, B, C, C.
        For i = 0 To 甲方2_dgv.Rows.Count - 1
            比對 = True
            For j = 0 To 甲方1_dgv.Rows.Count - 1
                If 甲方1_dgv.Rows(j).Cells(0).Value.ToString = 甲方2_dgv.Rows(i).Cells(0).Value.ToString Then
                    比對 = False
                    Exit For
                End If
            Next
            If 比對 = True Then
                k1(List) = 甲方2_dgv.Rows(i).Cells(0).Value.ToString
                List = List + 1
            End If
        Next
        ' Only the first List slots are added, so the spare slot and the slots left unused by
        ' skipped 甲方2 names never reach the combo.
        For i = 0 To List - 1
            甲方_cb.Items.Add(k1(i))
        Next
    End Sub

    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' Clear empties the rows of the reused DataSet's tables, so the Fill below replaces the
        ' previous language load instead of adding to it.
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads the language table and copies each 內容 into the control or entry named by its 控件 key.
    ''' An entry with no matching row keeps its previous value, and when a key repeats, the last row
    ''' wins. 表頭(134), 表頭(152) and 表頭(116) become column names used by Set_清單 and the click handler,
    ''' so this must run before either.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()
        For i = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv.Item("控件", i).Value.ToString = "合約執行進度" Then Me.Text = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "甲方_lb" Then 甲方_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "合約號_lb" Then 合約號_lb.Text = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "dgv_合約號" Then 表頭(134) = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "dgv_工程" Then 表頭(152) = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "dgv_保固到期" Then 表頭(116) = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv.Item("內容", i).Value.ToString
            If 語言_dgv.Item("控件", i).Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv.Item("內容", i).Value.ToString
        Next
    End Sub

    ''' <summary>
    ''' Makes the form an MDI child shown maximized and marks slot 101 of H as open; Closed clears
    ''' that flag again.
    ''' </summary>
    Private Sub 合約執行進度_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = HX_VALMELOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        H(101) = True
        介面 = "H101"
        語言轉換讀取()
        ' Until a row is clicked, all eight stage pictures show _1_124, the same image Set_清單
        ' gives a row with neither 報價 nor 表頭(152).
        SOP1_P.Image = My.Resources._1_124
        SOP2_P.Image = My.Resources._1_124
        SOP3_P.Image = My.Resources._1_124
        SOP4_P.Image = My.Resources._1_124
        SOP5_P.Image = My.Resources._1_124
        SOP6_P.Image = My.Resources._1_124
        SOP7_P.Image = My.Resources._1_124
        SOP8_P.Image = My.Resources._1_124
        SOP1_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP2_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP3_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP4_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP5_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP6_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP7_P.SizeMode = PictureBoxSizeMode.Zoom
        SOP8_P.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Runs after Load, so the 表頭 names are in place when Set_清單 looks up columns by name. The
    ''' combo is built before the grid.
    ''' </summary>
    Private Sub 合約執行進度_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        甲方_cb_下拉表單資料載入()
        ' PA is emptied before the first fill, the same state the other handlers restore after
        ' their own calls.
        PA = ""
        Set_清單()
    End Sub

    ''' <summary>
    ''' Clears the open flag set in Load, then calls MyModule1.虛擬桌面開啟.
    ''' </summary>
    Private Sub 合約執行進度_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(101) = False
        MyModule1.虛擬桌面開啟()
    End Sub

    ''' <summary>
    ''' Reloads the language texts and rebuilds the grid, because both the 表頭 column names and the
    ''' SQL2 choice in Set_清單 depend on the language.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H101"
        語言轉換讀取()
        PA = 甲方_cb.Text
        Set_清單()
        PA = ""
    End Sub

    ''' <summary>
    ''' Mouse movement over the form resets timeNow to 0 and restarts Timer1 on the main form.
    ''' Turning Enabled off and on restarts the timer's interval from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles MyBase.MouseMove
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same idle reset for key presses. The form raises KeyPress only when it has focus itself or
    ''' KeyPreview is on.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles MyBase.KeyPress
        timeNow = 0
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = False
        HX_VALMELOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 合約清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約清單_dgv.CellClick
        ' RowIndex is -1 for a header click, which has no row to read.
        If e.RowIndex = -1 Then Exit Sub
        合約號_tb.Text = 合約清單_dgv.Rows(e.RowIndex).Cells(0).Value.ToString

        ' PA18 holds the selected contract number; 修改合約編號_bt_Click refuses to open the editor
        ' while it is empty.
        PA18 = 合約清單_dgv.Rows(e.RowIndex).Cells(0).Value.ToString
        ' PA19, PA20 and PA21 take positions 14, 15 and 16, falling back to 18, 19 and 20 when
        ' empty. Example: an empty cell 14 with X in cell 18 gives PA19 = X.
        If 合約清單_dgv.Rows(e.RowIndex).Cells(14).Value.ToString = "" Then
            PA19 = 合約清單_dgv.Rows(e.RowIndex).Cells(18).Value.ToString
        Else
            PA19 = 合約清單_dgv.Rows(e.RowIndex).Cells(14).Value.ToString
        End If
        If 合約清單_dgv.Rows(e.RowIndex).Cells(15).Value.ToString = "" Then
            PA20 = 合約清單_dgv.Rows(e.RowIndex).Cells(19).Value.ToString
        Else
            PA20 = 合約清單_dgv.Rows(e.RowIndex).Cells(15).Value.ToString
        End If
        If 合約清單_dgv.Rows(e.RowIndex).Cells(16).Value.ToString = "" Then
            PA21 = 合約清單_dgv.Rows(e.RowIndex).Cells(20).Value.ToString
        Else
            PA21 = 合約清單_dgv.Rows(e.RowIndex).Cells(16).Value.ToString
        End If
        ' Repaints the eight picture boxes from the clicked row with the same decisions as the
        ' loop in Set_清單, so the panel matches that row's stage images.
        If 合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString = "" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString = "" Then
            SOP1_P.Image = My.Resources._1_124
            SOP2_P.Image = My.Resources._1_124
            SOP3_P.Image = My.Resources._1_124
            SOP4_P.Image = My.Resources._1_124
            SOP5_P.Image = My.Resources._1_124
            SOP6_P.Image = My.Resources._1_124
            SOP7_P.Image = My.Resources._1_124
            SOP8_P.Image = My.Resources._1_124
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString <> "" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString = "" Then
            SOP1_P.Image = My.Resources._1_123
            SOP2_P.Image = My.Resources._1_125
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString = "" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP1_P.Image = My.Resources._1_125
            SOP2_P.Image = My.Resources._1_123
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("報價").Value.ToString <> "" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP1_P.Image = My.Resources._1_123
            SOP2_P.Image = My.Resources._1_123
        End If
        ' Same rules as the loop in Set_清單. For ratio set with empty 表頭(152), the header light
        ' keeps the image from the previous click.
        If 合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP3_P.Image = My.Resources._1_125
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP3_P.Image = My.Resources._1_123
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP3_P.Image = My.Resources._1_124
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第一期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString <> "0.0000" Then
            SOP3_P.Image = My.Resources._1_122
        End If
        ' When 報價 is filled and 表頭(152) is empty, a zero ratio with a zero payment also matches no
        ' branch. SOP3_P to SOP7_P then keep the previous row's images in this case too.
        If 合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP4_P.Image = My.Resources._1_125
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP4_P.Image = My.Resources._1_123
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP4_P.Image = My.Resources._1_124
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第二期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString <> "0.0000" Then
            SOP4_P.Image = My.Resources._1_122
        End If
        If 合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP5_P.Image = My.Resources._1_125
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP5_P.Image = My.Resources._1_123
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP5_P.Image = My.Resources._1_124
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第三期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString <> "0.0000" Then
            SOP5_P.Image = My.Resources._1_122
        End If
        If 合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP6_P.Image = My.Resources._1_125
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP6_P.Image = My.Resources._1_123
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP6_P.Image = My.Resources._1_124
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第四期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString <> "0.0000" Then
            SOP6_P.Image = My.Resources._1_122
        End If
        If 合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP7_P.Image = My.Resources._1_125
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString <> "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP7_P.Image = My.Resources._1_123
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP7_P.Image = My.Resources._1_124
        ElseIf 合約清單_dgv.Rows(e.RowIndex).Cells("第五期比例").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString <> "0.0000" Then
            SOP7_P.Image = My.Resources._1_122
        End If
        ' SOP8_P always gets an image: _1_123 when all five payments are "0.0000", _1_125 when any
        ' differs, and _1_124 whenever 表頭(152) is empty.
        If 合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString = "0.0000" And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP8_P.Image = My.Resources._1_123
        ElseIf (合約清單_dgv.Rows(e.RowIndex).Cells("預付款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(e.RowIndex).Cells("到貨款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(e.RowIndex).Cells("施工款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(e.RowIndex).Cells("驗收款").Value.ToString <> "0.0000" Or 合約清單_dgv.Rows(e.RowIndex).Cells("保留款").Value.ToString <> "0.0000") And 合約清單_dgv.Rows(e.RowIndex).Cells(表頭(152)).Value.ToString <> "" Then
            SOP8_P.Image = My.Resources._1_125
        Else
            SOP8_P.Image = My.Resources._1_124
        End If
    End Sub

    ''' <summary>
    ''' PA is set only for this one Set_清單 call. Later refreshes from the language button or after
    ''' editing set it again from the combo for their own call.
    ''' </summary>
    Private Sub 甲方_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 甲方_cb.SelectedIndexChanged
        PA = 甲方_cb.Text
        Set_清單()
        PA = ""
    End Sub

    ''' <summary>
    ''' Requires 登入人級別 of 3 or lower and a row clicked since the last refresh, meaning PA18 is
    ''' non-empty. Otherwise it shows a message in the current language and returns.
    ''' </summary>
    Private Sub 修改合約編號_bt_Click(sender As Object, e As EventArgs) Handles 修改合約編號_bt.Click
        If 登入人級別 > 3 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("權限不足!!")
            Else
                MsgBox("Izin Tidak Memadai!!")
            End If
            Exit Sub
        End If
        If PA18 = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有資料!!")
            Else
                MsgBox("No Date!!")
            End If
            Exit Sub
        End If
        合約編號修改器.ShowDialog()
        ' Once the modal editor closes, PA18 to PA21 are cleared, so another press needs a new row
        ' click. The grid is then rebuilt with the combo's client in PA to show any change.
        PA18 = ""
        PA19 = ""
        PA20 = ""
        PA21 = ""
        PA = 甲方_cb.Text
        Set_清單()
        PA = ""
    End Sub
End Class
