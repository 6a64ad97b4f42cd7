' Handles clicks, double-clicks and finished edits on the quotation grids. It copies the clicked
' row into the editing controls, loads a material image through the shared reader `dr` and
' connection `conn`, and moves numbers between grid cells and the calculator text boxes and
' NumericUpDowns. It also links summary rows to detail rows and recalculates totals.
' `DGV_X`/`DGV_Y` hold the last clicked cell, and `DGV位置2` holds the last clicked detail row,
' which the summary double-click uses as a fallback. `啟動運算` must be True for edits to trigger
' recalculation.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports DotNetBarcode
Imports DotNetBarcode.Constants
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills both sets of detail editing controls from the clicked row. Depending on the column and
    ''' mode, it then records the cell position or shows the cell's number in `數值4_tb`.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellClick

        ' Header clicks give row -1, which has no cells to read.
        If e.RowIndex = -1 Then Exit Sub
        ' Remembered so that `報價總表_dgv_CellDoubleClick` can reselect this row when no description
        ' matches.
        DGV位置2.Value = e.RowIndex
        ' In batch mode each click flips the row's "S" flag, and selected rows are drawn in red.
        ' Clicking the same row twice returns it to unselected and black.
        If 啟用批量選擇_ch.Checked = True Then
            If 報價明細表_dgv.Item("S", e.RowIndex).Value = True Then
                報價明細表_dgv.Item("S", e.RowIndex).Value = False
                報價明細表_dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
            Else
                報價明細表_dgv.Item("S", e.RowIndex).Value = True
                報價明細表_dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Red
            End If

        End If


        明細表流水_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString

        ' The same row fields are copied into a second group of controls, so both editing panels
        ' show the clicked row.
        ITEM2_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        單位1_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
        備註1_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("REMARKS").Value.ToString
        內容1_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        選擇項2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString

        合計項1_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        ' `申請數_nud` receives the QTY text and relies on implicit conversion to Decimal.
        ITEM3_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        料號_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString
        申請數_nud.Value = 報價明細表_dgv.Rows(e.RowIndex).Cells("QTY").Value.ToString
        單位2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString

        物料圖1_pb.Image = Nothing
        ' An empty `料號原則` leaves the picture box cleared. Otherwise it is the key for the image
        ' lookup.
        If 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then

        Else
            ' `PA2` is the parameter that `SQL_物料圖庫_圖檔讀取一` reads, and that call leaves `dr` open
            ' on `conn`.
            PA2 = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
            SQL_物料圖庫_圖檔讀取一()
            ' Each returned row replaces the image, so with several rows the last one is shown.
            While dr.Read
                Dim PC1(-1) As Byte
                Dim PC3 As Byte() = dr("圖檔")
                Dim PC2 As New MemoryStream(PC3)
                物料圖1_pb.Image = Image.FromStream(PC2)
            End While
            ' The connection is closed here because the lookup routine leaves it open for the
            ' reader.
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If
        ' Both controls were just filled from the same DESCRIPTION cell. If the combo box did not
        ' end up with that exact text, it is blanked rather than left with a different entry.
        If 合計項1_cb.Text = 內容1_tb.Text Then
        Else
            合計項1_cb.Text = ""

        End If
        DGV_X = e.ColumnIndex
        DGV_Y = e.RowIndex
        '160817 為了點擊儲存格顯示位置增加以下重複之屬性設定
        選擇項1_tb.Text = e.RowIndex
        ' Only these numeric columns (4–6 and 8–17) interact with the calculator. Clicks on other
        ' columns only update the fields above.
        If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Or DGV_X = 8 Or DGV_X = 9 Or DGV_X = 10 Or DGV_X = 11 Or DGV_X = 12 Or DGV_X = 13 Or DGV_X = 14 Or DGV_X = 15 Or DGV_X = 16 Or DGV_X = 17 Then
            ' In "寫入資料" mode the clicked cell becomes the write target (column into `X_2_tb`, row
            ' into `Y_2_tb`). Otherwise its value is loaded into `數值4_tb`.
            If 目前選擇 = "寫入資料" Then
                X_2_tb.Text = e.ColumnIndex
                Y_2_tb.Text = e.RowIndex
            Else
                ' A DBNull cell is written back as 0 before reading, so the grid itself changes on
                ' click.
                If IsDBNull(報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then 報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                數值4_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads column 3 of the coefficient grid into `數值4_tb`, and shows 0 when the cell is DBNull.
    ''' </summary>
    Private Sub 報價係數1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價係數1_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub

        If IsDBNull(報價係數1_dgv.Rows(e.RowIndex).Cells(3).Value) Then
            數值4_tb.Text = 0
            Exit Sub
        Else
            數值4_tb.Text = 報價係數1_dgv.Rows(e.RowIndex).Cells(3).Value
        End If
    End Sub
    ''' <summary>
    ''' Copies column 6 (0 when DBNull) into `數值2_tb` and the row's ITEM/DESCRIPTION/UNIT into the
    ''' summary editing fields. It clears `連動編號_tb` because no link is chosen yet.
    ''' </summary>
    Private Sub 報價明細表1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表1_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub

        If IsDBNull(報價明細表1_dgv.Rows(e.RowIndex).Cells(6).Value) Then
            數值2_tb.Text = 0
        Else
            數值2_tb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells(6).Value
        End If
        ITEM1_cb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        內容_tb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        單位_tb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
        連動編號_tb.Text = ""
    End Sub
    ''' <summary>
    ''' Links the summary row at `DGV位置1` to this detail row by storing the detail's `流水號` in its
    ''' `明細連動` cell.
    ''' </summary>
    Private Sub 報價明細表1_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表1_dgv.CellDoubleClick
        If e.RowIndex = -1 Then Exit Sub

        報價總表_dgv.Rows(DGV位置1.Value).Cells("明細連動").Value = 報價明細表1_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString

    End Sub

    ''' <summary>
    ''' When `視窗2_pl` is open, the calculator value goes into columns 4–6. In every case it then
    ''' jumps to the detail tab and selects the detail row with the same DESCRIPTION.
    ''' </summary>
    Private Sub 報價總表_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellDoubleClick
        Dim 找到 As Boolean
        If e.RowIndex = -1 Then Exit Sub
        If 視窗2_pl.Visible = True Then
            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex
            '160817 為了點擊儲存格顯示位置增加以下重複之屬性設定
            選擇項_tb.Text = e.RowIndex
            ' Writes `NUD_03` into the cell, resets the calculator via `清除_bt`, and moves focus to
            ' `等於_bt` for the next entry.
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Then
                報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = NUD_03.Value
                清除_bt.PerformClick()
                Me.ActiveControl = 等於_bt

            End If
        End If
        連動編號_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("明細連動").Value.ToString
        TabControl1.SelectedTab = 工程合約報價明細_tc
        ' Finds the first detail row whose DESCRIPTION equals the summary row's. For example, if
        ' rows 2 and 5 match, row 2 gets column 1 selected. `Exit For` keeps `找到` True, and each
        ' non-match resets it.
        For i = 0 To 報價明細表_dgv.Rows.Count - 1
            If 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString = 報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString Then
                報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(i).Cells(1)
                找到 = True
                Exit For
            End If
            找到 = False
        Next
        If 找到 = False Then
            ' Fallback to the last clicked detail row, clamped to the last row. Any value from 0
            ' upward sets CurrentCell, so row 0 is reselected too.
            If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
            If DGV位置2.Value >= 0 Then 報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(DGV位置2.Value).Cells(1)
        End If
    End Sub
    ''' <summary>
    ''' With `視窗3_pl` open, a double-click on columns 4, 5, 6, 8, 9 or 13 writes `NUD_06` into the
    ''' cell. It then clears that calculator and focuses `等於1_bt`.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellDoubleClick
        If e.RowIndex = -1 Then Exit Sub
        If 視窗3_pl.Visible = True Then
            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex
            '160817 為了點擊儲存格顯示位置增加以下重複之屬性設定
            選擇項1_tb.Text = e.RowIndex
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Or DGV_X = 8 Or DGV_X = 9 Or DGV_X = 13 Then

                報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = NUD_06.Value
                清除1_bt.PerformClick()
                Me.ActiveControl = 等於1_bt

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on CellEndEdit despite its name. It recalculates the summary only when `啟動運算` is True.
    ''' </summary>
    Private Sub 報價總表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellEndEdit
        If 啟動運算 = True Then
            Call 報價總表_dgv_自動計算()

        End If
    End Sub
    ''' <summary>
    ''' On each committed detail edit, the material display, detail totals and summary totals are
    ''' refreshed in that order.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellEndEdit
        If 啟動運算 = True Then

            Call 報價明細表_dgv_物料顯示()
            Call 報價明細表_dgv_自動計算()

            Call 報價總表_dgv_自動計算()

        End If

    End Sub
    ''' <summary>
    ''' Recalculates every row each time a cell is entered, so an edit shows in Total once focus
    ''' moves to another cell.
    ''' </summary>
    Private Sub 試算表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 試算表_dgv.CellEnter
        Call 試算表計算()


    End Sub
    ''' <summary>
    ''' Rechecks every row's quantity whenever a cell is entered. For example, "3" sets Pilih True,
    ''' while "-2" or "0" becomes "0" with Pilih False. "abc" shows a message, becomes "0" and is
    ''' unselected, and the message repeats once per bad row.
    ''' </summary>
    Private Sub 物料規格_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellEnter
        For i = 0 To 物料規格_dgv.Rows.Count - 1
            If IsNumeric(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) = False Then
                ' The warning text follows `系統語言`, and any other language setting gets the second
                ' message.
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")
                Else
                    MsgBox("Input bidang harus numerik!!")
                End If

                物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                物料規格_dgv.Rows(i).Cells("Pilih").Value = False


            Else



                If Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) > 0 Then
                    物料規格_dgv.Rows(i).Cells("Pilih").Value = True
                ElseIf Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) <= 0 Then
                    物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                    物料規格_dgv.Rows(i).Cells("Pilih").Value = False
                End If
            End If


        Next


    End Sub
    ''' <summary>
    ''' Total is the sum of columns 3 through 42 (40 cells). With `係數` checked, it is scaled by (100
    ''' + `係數_nud`)/100, so a sum of 200 with a coefficient of 15 gives 200/100*115 = 230.
    ''' </summary>
    Private Sub 試算表計算()
        For i = 0 To 試算表_dgv.Rows.Count - 1

            ' An unchecked `係數` means a plain sum with no coefficient.
            If 試算表_dgv.Rows(i).Cells("係數").Value = False Then '加
                試算表_dgv.Rows(i).Cells("Total").Value = 試算表_dgv.Rows(i).Cells(3).Value +
                    試算表_dgv.Rows(i).Cells(4).Value +
                    試算表_dgv.Rows(i).Cells(5).Value +
                    試算表_dgv.Rows(i).Cells(6).Value +
                    試算表_dgv.Rows(i).Cells(7).Value +
                    試算表_dgv.Rows(i).Cells(8).Value +
                    試算表_dgv.Rows(i).Cells(9).Value +
                    試算表_dgv.Rows(i).Cells(10).Value +
                    試算表_dgv.Rows(i).Cells(11).Value +
                    試算表_dgv.Rows(i).Cells(12).Value +
                    試算表_dgv.Rows(i).Cells(13).Value +
                    試算表_dgv.Rows(i).Cells(14).Value +
                    試算表_dgv.Rows(i).Cells(15).Value +
                    試算表_dgv.Rows(i).Cells(16).Value +
                    試算表_dgv.Rows(i).Cells(17).Value +
                    試算表_dgv.Rows(i).Cells(18).Value +
                    試算表_dgv.Rows(i).Cells(19).Value +
                    試算表_dgv.Rows(i).Cells(20).Value +
                    試算表_dgv.Rows(i).Cells(21).Value +
                    試算表_dgv.Rows(i).Cells(22).Value +
                    試算表_dgv.Rows(i).Cells(23).Value +
                    試算表_dgv.Rows(i).Cells(24).Value +
                    試算表_dgv.Rows(i).Cells(25).Value +
                    試算表_dgv.Rows(i).Cells(26).Value +
                    試算表_dgv.Rows(i).Cells(27).Value +
                    試算表_dgv.Rows(i).Cells(28).Value +
                    試算表_dgv.Rows(i).Cells(29).Value +
                    試算表_dgv.Rows(i).Cells(30).Value +
                    試算表_dgv.Rows(i).Cells(31).Value +
                    試算表_dgv.Rows(i).Cells(32).Value +
                    試算表_dgv.Rows(i).Cells(33).Value +
                    試算表_dgv.Rows(i).Cells(34).Value +
                    試算表_dgv.Rows(i).Cells(35).Value +
                    試算表_dgv.Rows(i).Cells(36).Value +
                    試算表_dgv.Rows(i).Cells(37).Value +
                    試算表_dgv.Rows(i).Cells(38).Value +
                    試算表_dgv.Rows(i).Cells(39).Value +
                    試算表_dgv.Rows(i).Cells(40).Value +
                    試算表_dgv.Rows(i).Cells(41).Value +
                    試算表_dgv.Rows(i).Cells(42).Value
            Else
                試算表_dgv.Rows(i).Cells("Total").Value = (試算表_dgv.Rows(i).Cells(3).Value +
                    試算表_dgv.Rows(i).Cells(4).Value +
                    試算表_dgv.Rows(i).Cells(5).Value +
                    試算表_dgv.Rows(i).Cells(6).Value +
                    試算表_dgv.Rows(i).Cells(7).Value +
                    試算表_dgv.Rows(i).Cells(8).Value +
                    試算表_dgv.Rows(i).Cells(9).Value +
                    試算表_dgv.Rows(i).Cells(10).Value +
                    試算表_dgv.Rows(i).Cells(11).Value +
                    試算表_dgv.Rows(i).Cells(12).Value +
                    試算表_dgv.Rows(i).Cells(13).Value +
                    試算表_dgv.Rows(i).Cells(14).Value +
                    試算表_dgv.Rows(i).Cells(15).Value +
                    試算表_dgv.Rows(i).Cells(16).Value +
                    試算表_dgv.Rows(i).Cells(17).Value +
                    試算表_dgv.Rows(i).Cells(18).Value +
                    試算表_dgv.Rows(i).Cells(19).Value +
                    試算表_dgv.Rows(i).Cells(20).Value +
                    試算表_dgv.Rows(i).Cells(21).Value +
                    試算表_dgv.Rows(i).Cells(22).Value +
                    試算表_dgv.Rows(i).Cells(23).Value +
                    試算表_dgv.Rows(i).Cells(24).Value +
                    試算表_dgv.Rows(i).Cells(25).Value +
                    試算表_dgv.Rows(i).Cells(26).Value +
                    試算表_dgv.Rows(i).Cells(27).Value +
                    試算表_dgv.Rows(i).Cells(28).Value +
                    試算表_dgv.Rows(i).Cells(29).Value +
                    試算表_dgv.Rows(i).Cells(30).Value +
                    試算表_dgv.Rows(i).Cells(31).Value +
                    試算表_dgv.Rows(i).Cells(32).Value +
                    試算表_dgv.Rows(i).Cells(33).Value +
                    試算表_dgv.Rows(i).Cells(34).Value +
                    試算表_dgv.Rows(i).Cells(35).Value +
                    試算表_dgv.Rows(i).Cells(36).Value +
                    試算表_dgv.Rows(i).Cells(37).Value +
                    試算表_dgv.Rows(i).Cells(38).Value +
                    試算表_dgv.Rows(i).Cells(39).Value +
                    試算表_dgv.Rows(i).Cells(40).Value +
                    試算表_dgv.Rows(i).Cells(41).Value +
                    試算表_dgv.Rows(i).Cells(42).Value) / 100 * (100 + 係數_nud.Value)
            End If
        Next

    End Sub
End Class
