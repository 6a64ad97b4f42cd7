''' <summary>
''' Maintains supplier categories, where each category code has three rows, one per label text in
''' A1_lb, A2_lb and A3_lb, each with its own category text. 清單1 reloads the grid after every
''' change. Clicking a row copies that code's three texts into the three text boxes. Add, modify and
''' delete pass values to the SQL helpers through the shared PA1–PA3 variables, which must be set
''' before each helper call. Reading the last code also uses the shared dr and conn.
''' </summary>
Public Class 供應商類別管理
    ''' <summary>
    ''' Reused by every reload; 清單1 clears it first so rows from earlier loads do not pile up.
    ''' </summary>
    ReadOnly ds As New DataSet
    Private Sub 清單1()
        類別清單_dgv.DataSource = Nothing
        ds.Clear()
        類別清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        類別清單_dgv.ColumnHeadersHeight = 25
        類別清單_dgv.AllowUserToAddRows = False
        類別清單_dgv.RowTemplate.Height = 35



        ' da.Fill runs right after this call, so this helper must leave da ready for the listing
        ' query.
        SQL_供應商類別()
        列印用SQL = SQL1
        da.Fill(ds)
        類別清單_dgv.DataSource = ds.Tables(0)
        類別清單_dgv.Columns(0).FillWeight = 50
        類別清單_dgv.Columns(1).FillWeight = 50
        類別清單_dgv.Columns(2).FillWeight = 200
    End Sub
    Private Sub 供應商類別管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        類別編號_tb.Enabled = False
        清單1()
    End Sub

    Private Sub 類別清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 類別清單_dgv.CellClick
        ' RowIndex -1 is the header row, so header clicks are ignored.
        If e.RowIndex = -1 Then

        Else
            類別編號_tb.Text = 類別清單_dgv.Item(0, e.RowIndex).Value.ToString

            ' Every row is scanned because one code spans several rows; a matching row fills the
            ' box whose label equals its column 1.
            For X As Integer = 0 To 類別清單_dgv.Rows.Count - 1 Step +1
                If 類別清單_dgv.Item(0, X).Value.ToString = 類別編號_tb.Text And 類別清單_dgv.Item(1, X).Value.ToString = A1_lb.Text Then
                    類別1_tb.Text = 類別清單_dgv.Item(2, X).Value.ToString
                ElseIf 類別清單_dgv.Item(0, X).Value.ToString = 類別編號_tb.Text And 類別清單_dgv.Item(1, X).Value.ToString = A2_lb.Text Then
                    類別2_tb.Text = 類別清單_dgv.Item(2, X).Value.ToString
                ElseIf 類別清單_dgv.Item(0, X).Value.ToString = 類別編號_tb.Text And 類別清單_dgv.Item(1, X).Value.ToString = A3_lb.Text Then
                    類別3_tb.Text = 類別清單_dgv.Item(2, X).Value.ToString
                End If
            Next

        End If
    End Sub
    Private Sub 類別清單_dgv_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 類別清單_dgv.RowPostPaint
        Using myBrush As Pen = New Pen(Color.Blue, 2)
        ' The last row has no next row to compare with, so it gets no line.
        If e.RowIndex = 類別清單_dgv.Rows.Count - 1 Then
        Else
            ' Draws a blue line under a row when the next row has a different code, which
            ' separates the code groups.
            If 類別清單_dgv.Item(0, e.RowIndex).Value.ToString <> 類別清單_dgv.Item(0, e.RowIndex + 1).Value.ToString Then
                Dim intRowHdrsWidth As Integer = IIf(類別清單_dgv.RowHeadersVisible, 類別清單_dgv.RowHeadersWidth, 0)
                Dim intRowBoundsTop As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim intGridColumnsWidth As Integer =
                intRowHdrsWidth + 類別清單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 類別清單_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(myBrush, intRowHdrsWidth, intRowBoundsTop, intGridColumnsWidth, intRowBoundsTop)
            Else
            End If
        End If
        End Using
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        SQL_供應商類別管理_最後一筆資料()
        ' With no existing record, the code starts at N0000, so the first new code becomes N0001.
        If dr.Read = True Then
            類別編號_tb.Text = dr("編碼").ToString
        Else
            類別編號_tb.Text = "N0000"
        End If
        conn.Close()
        ' Uses the last four characters as the number, so N0041 gives 42 and then N0042. From
        ' 10000 upward the code has five digits.
        Dim 序號 As Integer = Double.Parse(Microsoft.VisualBasic.Right(類別編號_tb.Text, 4)) + 1
        If 序號 < 10 Then
            類別編號_tb.Text = "N000" & 序號
        ElseIf 序號 > 9 And 序號 < 100 Then
            類別編號_tb.Text = "N00" & 序號
        ElseIf 序號 > 99 And 序號 < 1000 Then
            類別編號_tb.Text = "N0" & 序號
        ElseIf 序號 > 999 Then
            類別編號_tb.Text = "N" & 序號
        End If
        ' Inserts three rows under the new code, one per label, with PA1–PA3 set before each
        ' insert.
        For i As Integer = 0 To 2
            PA1 = 類別編號_tb.Text
            If i = 0 Then
                PA2 = A1_lb.Text
                PA3 = 類別1_tb.Text
            ElseIf i = 1 Then
                PA2 = A2_lb.Text
                PA3 = 類別2_tb.Text
            ElseIf i = 2 Then
                PA2 = A3_lb.Text
                PA3 = 類別3_tb.Text
            End If
            SQL_供應商類別管理_新增()
        Next
        清單1()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        ' An empty code means no row was clicked and no code was generated.
        If 類別編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇資料!!")
            Else
                MsgBox("No Data Selected!!")
            End If
        Else
            ' Updates the same three label rows for the code, as the add loop does.
            For i As Integer = 0 To 2
                PA1 = 類別編號_tb.Text
                If i = 0 Then
                    PA2 = A1_lb.Text
                    PA3 = 類別1_tb.Text
                ElseIf i = 1 Then
                    PA2 = A2_lb.Text
                    PA3 = 類別2_tb.Text
                ElseIf i = 2 Then
                    PA2 = A3_lb.Text
                    PA3 = 類別3_tb.Text
                End If
                SQL_供應商類別管理_修改()
            Next
            清單1()
            If 系統語言 = "繁體中文" Then
                MsgBox("存檔完成!!")
            Else
                MsgBox("Save complete!!")
            End If
        End If
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 類別編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇資料!!")
            Else
                MsgBox("No Data Selected!!")
            End If
        Else
            ' Only PA1 is set before the delete, so the code alone is passed to it.
            PA1 = 類別編號_tb.Text
            SQL_供應商類別管理_刪除()
            清單1()
            If 系統語言 = "繁體中文" Then
                MsgBox("刪除完成!!")
            Else
                MsgBox("Delete complete!!")
            End If
        End If
    End Sub



End Class
