' Loads three finance grids and a language grid from the database, and sets a reporting date range
' on the form. Each loader follows the same steps: it unbinds its grid, empties its own DataSet,
' calls a query routine from a SQL_ module, fills through the shared adapter da, binds Tables(0)
' and closes the shared conn. Set_費用清單 then adds up the detail rows by currency and writes totals
' and balances into the summary text boxes. 日期格式 switches the two date pickers between calendar
' months and a 26th-to-25th cycle.
Partial Public Class 營運成本收支單一覽表
    Inherits System.Windows.Forms.Form

#Region "清單"
    'DataGridView——營運成本收支單一覽表
    Private Sub Set_清單1()
        單據彙總_dgv.DataSource = Nothing
        ' Clear empties the rows but keeps the tables, so a refresh does not add a second copy of
        ' every row on top of the old ones.
        ds1.Clear()
        單據彙總_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '讓標題的高度可以依照使用者設定的高度顯示
        單據彙總_dgv.ColumnHeadersHeight = 25    '設定標題列的高度
        單據彙總_dgv.AllowUserToAddRows = False  '以新增的一行設定為非顯示
        ' da and conn are shared by every loader, so this query call must stay directly before
        ' da.Fill for the fill to load this list rather than another.
        SQL_財務系統管理.SQL_營運成本收支單一覽表_查詢清單()
        ' After this fill, the column indexes used below follow the column order of the query
        ' result; a query with fewer columns makes Columns(n) throw.
        da.Fill(ds1)  '呼叫DataAdapterー將資料填入資料集DataSet
        單據彙總_dgv.DataSource = ds1.Tables(0) '呼叫DataSet-顯示資料表(Table)
        ' The connection is closed only after Fill, because the adapter reads through conn.
        conn.Close()

        單據彙總_dgv.Columns(0).FillWeight = 160
        單據彙總_dgv.Columns(1).Visible = False
        單據彙總_dgv.Columns(2).FillWeight = 100
        單據彙總_dgv.Columns(3).Visible = False
        單據彙總_dgv.Columns(4).FillWeight = 100
        單據彙總_dgv.Columns(5).Visible = False
        單據彙總_dgv.Columns(6).Visible = False

    End Sub

    'DataGridView——營運成本收支單一覽表
    Private Sub Set_清單2()
        財務彙總_dgv.DataSource = Nothing
        ' ds2 is used only by this grid, so clearing it does not affect the other grids.
        ds2.Clear()
        財務彙總_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '讓標題的高度可以依照使用者設定的高度顯示
        財務彙總_dgv.ColumnHeadersHeight = 25    '設定標題列的高度
        財務彙總_dgv.AllowUserToAddRows = False  '以新增的一行設定為非顯示
        ' Same ordering rule as the first list: this call has to come before da.Fill(ds2).
        SQL_財務系統管理.SQL_營運成本收支單一覽表_查詢清單2()
        ' Indexes 0 to 9 are styled below, so the result needs at least ten columns.
        da.Fill(ds2)  '呼叫DataAdapterー將資料填入資料集DataSet
        財務彙總_dgv.DataSource = ds2.Tables(0) '呼叫DataSet-顯示資料表(Table)
        ' conn is closed here so the next loader starts with the same shared connection closed.
        conn.Close()

        財務彙總_dgv.Columns(0).FillWeight = 100
        財務彙總_dgv.Columns(1).FillWeight = 140
        財務彙總_dgv.Columns(2).FillWeight = 140
        財務彙總_dgv.Columns(3).FillWeight = 140
        財務彙總_dgv.Columns(4).FillWeight = 100
        財務彙總_dgv.Columns(5).FillWeight = 100
        財務彙總_dgv.Columns(6).FillWeight = 100
        財務彙總_dgv.Columns(7).FillWeight = 100
        財務彙總_dgv.Columns(8).FillWeight = 100
        財務彙總_dgv.Columns(9).FillWeight = 100
        財務彙總_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        財務彙總_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"
        財務彙總_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        財務彙總_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        財務彙總_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        財務彙總_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        財務彙總_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        財務彙總_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        財務彙總_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        財務彙總_dgv.Columns(0).ReadOnly = True
        財務彙總_dgv.Columns(1).ReadOnly = True
        財務彙總_dgv.Columns(2).ReadOnly = True
        財務彙總_dgv.Columns(3).ReadOnly = True
        財務彙總_dgv.Columns(4).ReadOnly = True
        財務彙總_dgv.Columns(5).ReadOnly = True
        財務彙總_dgv.Columns(6).ReadOnly = True
        財務彙總_dgv.Columns(7).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Fills the detail grid, then totals cash, spending, petty cash and cheques for four
    ''' currencies into the summary boxes. Each balance is petty cash (or the 110 column) plus cash
    ''' minus spending, and it is coloured by sign.
    ''' </summary>
    Private Sub Set_費用清單()

        明細_dgv.DataSource = Nothing
        ' ds holds the detail rows that the totalling loop below reads back through the grid.
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '讓標題的高度可以依照使用者設定的高度顯示
        明細_dgv.ColumnHeadersHeight = 25    '設定標題列的高度
        明細_dgv.AllowUserToAddRows = False  '以新增的一行設定為非顯示
        明細_dgv.RowTemplate.Height = 35
        ' Same shared adapter rule: this call has to run before da.Fill(ds).
        SQL_財務系統管理.SQL_營運成本收支單一覽表_查詢費用清單()
        ' The result needs at least 13 columns, because indexes 0 to 12 are configured below.
        da.Fill(ds)  '呼叫DataAdapterー將資料填入資料集DataSet
        明細_dgv.DataSource = ds.Tables(0) '呼叫DataSet-顯示資料表(Table)
        ' The loop below reads the bound grid, not the database, so closing here does not affect
        ' the totals.
        conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 300
        明細_dgv.Columns(3).FillWeight = 500
        明細_dgv.Columns(4).FillWeight = 140
        明細_dgv.Columns(5).FillWeight = 140
        明細_dgv.Columns(6).FillWeight = 140
        明細_dgv.Columns(7).FillWeight = 140
        明細_dgv.Columns(8).FillWeight = 140
        明細_dgv.Columns(9).FillWeight = 140
        明細_dgv.Columns(10).FillWeight = 140
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(2).ReadOnly = True
        明細_dgv.Columns(9).ReadOnly = True
        明細_dgv.Columns(10).ReadOnly = True
        明細_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        台幣現金_tb.Text = "0.00"
        台幣支出_tb.Text = "0.00"
        台幣現金餘額_tb.Text = "0.00"
        台幣零用金_tb.Text = "0.00"
        台幣支票_tb.Text = "0.00"
        人民幣零用金_tb.Text = "0.00"
        人民幣支票_tb.Text = "0.00"
        人民幣現金_tb.Text = "0.00"
        人民幣支出_tb.Text = "0.00"
        人民幣現金餘額_tb.Text = "0.00"
        美金_tb.Text = "0.00"
        美金支票_tb.Text = "0.00"
        美金現金_tb.Text = "0.00"
        美金支出_tb.Text = "0.00"
        美金餘額_tb.Text = "0.00"
        印尼盾_tb.Text = "0.00"
        印尼支票_tb.Text = "0.00"
        印尼現金_tb.Text = "0.00"
        印尼支出_tb.Text = "0.00"
        印尼餘額_tb.Text = "0.00"
        ' AllowUserToAddRows is False, so Rows.Count covers only data rows. The boxes hold plain
        ' unformatted numbers during the loop; formatting waits until all arithmetic is done,
        ' because Val stops at a thousands comma (Val("1,234.00") gives 1).
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            ' The column keyed by 表頭(115) picks which currency block a row adds to. A row that
            ' matches none of the four labels is skipped in every total.
            If 明細_dgv.Rows(i).Cells(表頭(115)).Value = "台幣現金" Then
                台幣現金_tb.Text = Val(台幣現金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(39)).Value
                台幣支出_tb.Text = Val(台幣支出_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(112)).Value
                台幣零用金_tb.Text = Val(台幣零用金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(110)).Value
                台幣支票_tb.Text = Val(台幣支票_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(111)).Value
            End If
            ' The 人民幣 block mirrors the 台幣 block and uses the same four source columns.
            If 明細_dgv.Rows(i).Cells(表頭(115)).Value = "人民幣現金" Then
                人民幣現金_tb.Text = Val(人民幣現金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(39)).Value
                人民幣支出_tb.Text = Val(人民幣支出_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(112)).Value
                人民幣零用金_tb.Text = Val(人民幣零用金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(110)).Value
                人民幣支票_tb.Text = Val(人民幣支票_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(111)).Value
            End If
            ' For this currency, the 110 column goes into 美金_tb, not into a petty cash box. That
            ' box is then the first term of the 美金 balance.
            If 明細_dgv.Rows(i).Cells(表頭(115)).Value = "美金" Then
                美金_tb.Text = Val(美金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(110)).Value
                美金支出_tb.Text = Val(美金支出_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(112)).Value
                美金現金_tb.Text = Val(美金現金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(39)).Value
                美金支票_tb.Text = Val(美金支票_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(111)).Value
            End If
            ' Same column mapping as the 美金 block, with 印尼盾_tb taking the 110 column.
            If 明細_dgv.Rows(i).Cells(表頭(115)).Value = "印尼盾" Then
                印尼盾_tb.Text = Val(印尼盾_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(110)).Value
                印尼支出_tb.Text = Val(印尼支出_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(112)).Value
                印尼現金_tb.Text = Val(印尼現金_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(39)).Value
                印尼支票_tb.Text = Val(印尼支票_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(111)).Value
            End If
        Next
        台幣現金餘額_tb.Text = Val(台幣零用金_tb.Text) + Val(台幣現金_tb.Text) - Val(台幣支出_tb.Text)
        人民幣現金餘額_tb.Text = Val(人民幣零用金_tb.Text) + Val(人民幣現金_tb.Text) - Val(人民幣支出_tb.Text)
        美金餘額_tb.Text = Val(美金_tb.Text) + Val(美金現金_tb.Text) - Val(美金支出_tb.Text)
        印尼餘額_tb.Text = Val(印尼現金_tb.Text) + Val(印尼盾_tb.Text) - Val(印尼支出_tb.Text)
        ' Example: petty cash 1000 + cash 500 − spending 300 gives 1200, which is blue and is
        ' shown as "1,200.00". A balance of exactly 0 is not above zero, so it takes the second
        ' colour.
        If Val(台幣現金餘額_tb.Text) > 0 Then
            台幣現金餘額_tb.ForeColor = Color.Blue
        Else
            台幣現金餘額_tb.ForeColor = Color.Red
        End If
        ' Each currency has its own colour pair, so these If blocks cannot be merged into one
        ' without changing the display.
        If Val(人民幣現金餘額_tb.Text) > 0 Then
            人民幣現金餘額_tb.ForeColor = Color.Blue
        Else
            人民幣現金餘額_tb.ForeColor = Color.IndianRed
        End If
        ' Zero or negative shows red here. Positive uses DarkSlateGray rather than blue.
        If Val(美金餘額_tb.Text) > 0 Then
            美金餘額_tb.ForeColor = Color.DarkSlateGray
        Else
            美金餘額_tb.ForeColor = Color.Red
        End If
        ' For this currency the pair is the other way round: positive is IndianRed and zero or
        ' below is DarkSlateGray.
        If Val(印尼餘額_tb.Text) > 0 Then
            印尼餘額_tb.ForeColor = Color.IndianRed
        Else
            印尼餘額_tb.ForeColor = Color.DarkSlateGray
        End If



        台幣現金_tb.Text = Format(Val(台幣現金_tb.Text), "#,##0.00")
        台幣支出_tb.Text = Format(Val(台幣支出_tb.Text), "#,##0.00")
        台幣現金餘額_tb.Text = Format(Val(台幣現金餘額_tb.Text), "#,##0.00")
        台幣零用金_tb.Text = Format(Val(台幣零用金_tb.Text), "#,##0.00")
        台幣支票_tb.Text = Format(Val(台幣支票_tb.Text), "#,##0.00")
        人民幣零用金_tb.Text = Format(Val(人民幣零用金_tb.Text), "#,##0.00")
        人民幣支票_tb.Text = Format(Val(人民幣支票_tb.Text), "#,##0.00")
        人民幣現金_tb.Text = Format(Val(人民幣現金_tb.Text), "#,##0.00")
        人民幣支出_tb.Text = Format(Val(人民幣支出_tb.Text), "#,##0.00")
        人民幣現金餘額_tb.Text = Format(Val(人民幣現金餘額_tb.Text), "#,##0.00")
        美金現金_tb.Text = Format(Val(美金現金_tb.Text), "#,##0.00")
        美金支出_tb.Text = Format(Val(美金支出_tb.Text), "#,##0.00")
        美金餘額_tb.Text = Format(Val(美金餘額_tb.Text), "#,##0.00")
        美金_tb.Text = Format(Val(美金_tb.Text), "#,##0.00")
        美金支票_tb.Text = Format(Val(美金支票_tb.Text), "#,##0.00")
        印尼現金_tb.Text = Format(Val(印尼現金_tb.Text), "#,##0.00")
        印尼支出_tb.Text = Format(Val(印尼支出_tb.Text), "#,##0.00")
        印尼餘額_tb.Text = Format(Val(印尼餘額_tb.Text), "#,##0.00")
        印尼盾_tb.Text = Format(Val(印尼盾_tb.Text), "#,##0.00")
        印尼支票_tb.Text = Format(Val(印尼支票_tb.Text), "#,##0.00")
    End Sub
#End Region

#Region "日期"
    ''' <summary>
    ''' Moves the two date pickers between a 26th-to-25th accounting period and a full calendar
    ''' month, depending on 會計月_ch.
    ''' </summary>
    Private Sub 日期格式()
        ' Checked: a start in month M becomes the 26th of month M−1, and the end becomes the 25th
        ' of its own month.
        If 會計月_ch.Checked = True Then
            ' Taking the left 8 characters of "yyyy/MM/dd" keeps "yyyy/MM/". Adding "01" builds
            ' the first of that month as text, and DTP carries that text into the picker.
            DTP = Strings.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)
            ' The day is rebuilt as 26 after stepping back a month, so the day of the original
            ' start does not matter.
            DTP = Strings.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "26"
            開始日期_dtp.Value = DTP
            ' Only the day of the end date changes. Its month and year stay as they were.
            DTP = Strings.Left(Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "25"
            結束日期_dtp.Value = DTP
        Else
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(+1)
            ' Unchecked: the start first moves forward a month, so a start on the 26th of month
            ' M−1 returns to the 1st of month M.
            DTP = Strings.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP
            ' First of the end month, plus one month, minus one day, gives that month's last day.
            ' For example, a 30-day month ends on the 30th.
            DTP = Strings.Left(Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            結束日期_dtp.Value = DTP
            結束日期_dtp.Value = 結束日期_dtp.Value.AddMonths(+1)
            結束日期_dtp.Value = 結束日期_dtp.Value.AddDays(-1)
        End If
    End Sub
#End Region

#Region "語言"
    '導入語言
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' The language rows are loaded into a grid through ds4, in the same way as the other
        ' lists.
        ds4.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '讓標題的高度可以依照使用者設定的高度顯示
        語言_dgv.ColumnHeadersHeight = 25    '設定標題列的高度
        語言_dgv.AllowUserToAddRows = False  '以新增的一行設定為非顯示
        ' This routine comes from the shared cross-screen module, not the finance one. It still
        ' sets up the same da that fills ds4.
        SQL_跨介面共用.SQL_系統語言導入()
        ' The language rows are bound to 語言_dgv exactly as the query returns them; no columns are
        ' styled.
        da.Fill(ds4)  '呼叫DataAdapterー將資料填入資料集DataSet
        語言_dgv.DataSource = ds4.Tables(0) '呼叫DataSet-顯示資料表(Table)
        ' The shared connection is closed again so later loaders find it in the same state.
        conn.Close()
    End Sub
#End Region

End Class
