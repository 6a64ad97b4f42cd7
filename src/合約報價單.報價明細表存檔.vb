' Runs the quotation detail grid of the contract quote form, along with a small two-operand
' calculator whose text boxes mirror their values into numeric up-down controls. Database work
' goes through SQL_業務系統管理 calls, which take their input from shared PA and BL fields set just
' before each call. Results come back through the shared dr reader, and the code closes them via
' conn. Each handler that changes rows saves the whole grid first and counts 資料數 for the progress
' window before its loops tick it.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settles any pending operation through the equals handler before recording "+". Example: 數值1
    ''' "5", 數值2 "3" and pending "-" leave 數值1 at "2" and 數值2 empty, so the addition below is
    ''' skipped.
    ''' </summary>
    Private Sub 加_bt_Click(sender As Object, e As EventArgs) Handles 加_bt.Click
        等於_bt.PerformClick()

        ' With only the second operand filled, it becomes the running value instead of being added
        ' to nothing.
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If

        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值2_tb.Text) + Val(數值1_tb.Text)
            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "+"
    End Sub
    ''' <summary>
    ''' Mirrors the add handler. The operand order matters here: the running value in 數值1 minus the
    ''' new entry in 數值2.
    ''' </summary>
    Private Sub 減_bt_Click(sender As Object, e As EventArgs) Handles 減_bt.Click
        等於_bt.PerformClick()

        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If

        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值1_tb.Text) - Val(數值2_tb.Text)
            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "-"
    End Sub
    Private Sub 清除_bt_Click(sender As Object, e As EventArgs) Handles 清除_bt.Click
        數值2_tb.Text = ""
        數值1_tb.Text = ""
        計算式_tb.Text = ""
        結果_tb.Text = ""
    End Sub
    ''' <summary>
    ''' Each change is copied into 結果_tb, which cascades into NUD_03 through its own handler. Text
    ''' that fails to parse leaves NUD_01 at its previous value.
    ''' </summary>
    Private Sub 數值1_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值1_tb.TextChanged
        結果_tb.Text = 數值1_tb.Text

        Dim 數值1 As Decimal
        If 數值1_tb.Text <> "" Then
            If Decimal.TryParse(數值1_tb.Text, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.CurrentCulture, 數值1) Then
                NUD_01.Value = 數值1
            End If
        Else
            NUD_01.Value = 0
        End If

        ' Val reads only the leading numeric part, so partly numeric text is still compared
        ' against this fixed threshold.
        If Val(數值1_tb.Text) > 9.99973000350998E+85 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("EFFORT錯誤!結果過大， 請重新點擊AC來重新啟動!!")
            Else
                MsgBox("EFFORT error! Hasilnya terlalu besar, silakan klik AC lagi untuk restart!!")
            End If

        End If

    End Sub
    Private Sub 計算式_tb_TextChanged(sender As Object, e As EventArgs) Handles 計算式_tb.TextChanged
        計算1_ch.Text = 計算式_tb.Text
    End Sub
    Private Sub 數值2_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值2_tb.TextChanged
        If 數值2_tb.Text <> "" Then
            NUD_02.Value = 數值2_tb.Text
        Else
            NUD_02.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Empty text resets NUD_03 to zero, while any other non-numeric text leaves it unchanged.
    ''' </summary>
    Private Sub 結果_tb_TextChanged(sender As Object, e As EventArgs) Handles 結果_tb.TextChanged
        Dim 結果 As Decimal
        If IsNumeric(結果_tb.Text) Then
            If Decimal.TryParse(結果_tb.Text, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.CurrentCulture, 結果) Then
                NUD_03.Value = 結果
            End If
        ElseIf 結果_tb.Text = "" Then
            NUD_03.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Applies the pending operator to the two operands and keeps the result in 數值1 for chaining.
    ''' Only the four symbols "X", "/", "+" and "-" act; any other operator does nothing.
    ''' </summary>
    Private Sub 等於_bt_Click(sender As Object, e As EventArgs) Handles 等於_bt.Click
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            If 計算式_tb.Text = "X" Then
                數值1_tb.Text = Val(數值2_tb.Text) * Val(數值1_tb.Text)
                數值2_tb.Text = ""
            End If
            If 計算式_tb.Text = "/" Then
                數值1_tb.Text = Val(數值1_tb.Text) / Val(數值2_tb.Text)
                數值2_tb.Text = ""
            End If
            If 計算式_tb.Text = "+" Then
                數值1_tb.Text = Val(數值2_tb.Text) + Val(數值1_tb.Text)
                數值2_tb.Text = ""
            End If
            If 計算式_tb.Text = "-" Then
                數值1_tb.Text = Val(數值1_tb.Text) - Val(數值2_tb.Text)
                數值2_tb.Text = ""
            End If
        ElseIf 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            結果_tb.Text = 數值2_tb.Text
        Else

        End If
    End Sub
    ''' <summary>
    ''' Builds the next serial number into PA9. It relies on the query call to leave dr positioned
    ''' and conn open.
    ''' </summary>
    Private Sub 合約報價明細表_最後一筆資料()
        SQL_業務系統管理.SQL_合約報價明細表_最後一筆資料()

        If dr.Read = True Then
            ' Takes the last 9 characters as the numeric part. Example: "GT000000041" gives 41,
            ' which becomes 42 below and then "GT0000000" & 42, i.e. "GT000000042".
            EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("流水號").ToString, 9))
        Else
            EDR = 0
        End If
        conn.Close()
        EDR += 1

        ' Zero-pads so the digits after "GT" total nine; values above 99999999 get no padding.
        If EDR < 10 Then
            ESTR = "GT00000000" & EDR
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "GT0000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "GT000000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "GT00000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "GT0000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "GT000" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "GT00" & EDR
        ElseIf EDR > 9999999 And EDR < 100000000 Then
            ESTR = "GT0" & EDR
        ElseIf EDR > 99999999 Then
            ESTR = "GT" & EDR
        End If
        PA9 = ESTR
    End Sub
    ''' <summary>
    ''' Writes every grid row back through one save call per row, staging each cell into the shared
    ''' PA and BL fields first. The price and amount columns are picked by appending the currency
    ''' suffix 幣別 to their names.
    ''' </summary>
    Private Sub 報價明細表存檔()

        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            ' Advances the progress display once per row, matching the 資料數 count set by the
            ' callers.
            SQL_Module.MyModule1.計算顯示2()
            SQL_Module.MyModule1.進度條1()
            PA1 = 報價明細表_dgv.Rows(i).Cells("排序").Value.ToString()
            PA2 = 報價明細表_dgv.Rows(i).Cells("ITEM").Value.ToString()
            PA3 = 報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString()
            PA4 = 報價明細表_dgv.Rows(i).Cells("UNIT").Value.ToString()
            PA5 = 報價明細表_dgv.Rows(i).Cells("QTY").Value.ToString()
            PA6 = 報價明細表_dgv.Rows(i).Cells("UNIT PRICE" + 幣別).Value.ToString()
            PA7 = 報價明細表_dgv.Rows(i).Cells("AMOUNT" + 幣別).Value.ToString()
            PA8 = 報價明細表_dgv.Rows(i).Cells("REMARKS").Value.ToString()
            PA9 = 報價明細表_dgv.Rows(i).Cells("流水號").Value.ToString()
            PA10 = 報價明細表_dgv.Rows(i).Cells("實際數量").Value.ToString()
            PA11 = 報價明細表_dgv.Rows(i).Cells("工資成本單價").Value.ToString()
            PA12 = 報價明細表_dgv.Rows(i).Cells("工資報價單價").Value.ToString()
            PA13 = 報價明細表_dgv.Rows(i).Cells("材料成本單價").Value.ToString()
            PA14 = 報價明細表_dgv.Rows(i).Cells("材料報價單價").Value.ToString()
            PA15 = 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString()

            BL = 報價明細表_dgv.Rows(i).Cells("不計").Value
            PA16 = 報價明細表_dgv.Rows(i).Cells("材料係數").Value.ToString()

            BL1 = 報價明細表_dgv.Rows(i).Cells("D1").Value
            BL2 = 報價明細表_dgv.Rows(i).Cells("D2").Value
            BL3 = 報價明細表_dgv.Rows(i).Cells("D3").Value
            BL4 = 報價明細表_dgv.Rows(i).Cells("D4").Value
            BL5 = 報價明細表_dgv.Rows(i).Cells("D5").Value
            BL6 = 報價明細表_dgv.Rows(i).Cells("D6").Value
            BL7 = 報價明細表_dgv.Rows(i).Cells("D7").Value
            BL8 = 報價明細表_dgv.Rows(i).Cells("D8").Value

            SQL_業務系統管理.SQL_合約報價明細表_存檔()
        Next

        ' An empty labor-cost box is stored as "0" before being passed on as PA37.
        If 預估工資總成本_tb.Text = "" Then
            預估工資總成本_tb.Text = "0"
        End If
        PA37 = 預估工資總成本_tb.Text
        預估利潤存檔()
    End Sub
    ''' <summary>
    ''' Sizes progress for two passes over the rows: one save before inserting and one after
    ''' renumbering.
    ''' </summary>
    Private Sub 新增資料2_bt_Click(sender As Object, e As EventArgs) Handles 新增資料2_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If

        資料數 = 報價明細表_dgv.Rows.Count * 2
        進度條視窗.Show()
        報價明細表存檔()
        If 系統語言 = "繁體中文" Then
            PA20 = InputBox("請輸入要新增幾行空白欄未!! (請輸入數字)!!")
        Else
            PA20 = InputBox("PHarap masukkan beberapa bidang kosong untuk ditambahkan!! (Silakan masukkan nomor)")
        End If

        ' The grid has already been saved at this point, so cancelling here only closes the
        ' progress display.
        If IsNumeric(PA20) = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("你輸入的不是數字!!")
            Else
                MsgBox("yang kamu masukkan bukan angka!!")
            End If
            SQL_Module.MyModule1.計算顯示3()
            Exit Sub
        End If

        ' PA20 is converted to the loop bound; "0" adds no rows.
        For i As Integer = 1 To PA20
            PA = 合約編號_tb.Text
            PA2 = ""
            PA3 = ""
            PA4 = ""
            PA5 = "0"
            PA6 = "0"
            PA7 = "0"
            PA8 = ""
            PA10 = ""
            PA11 = ""
            PA12 = ""
            PA13 = ""
            PA14 = ""
            PA15 = ""
            PA16 = ""
            BL = False
            BL1 = False
            BL2 = False
            BL3 = False
            BL4 = False
            BL5 = False
            BL6 = False
            BL7 = False
            BL8 = False
            BL9 = True

            合約報價明細表_最後一筆資料()

            ' With nothing selected, the row is appended after the highest sort key. Example: last
            ' "007" gives 8 and becomes "008", and "099" becomes "100".
            If 選擇項1_tb.Text = "" Then
                SQL_業務系統管理.SQL_合約報價明細表_最後一筆排序()

                If dr.Read = True Then
                    PA1 = dr("排序")
                Else
                    PA1 = "00"
                End If
                conn.Close()

                NUM1 = Double.Parse(PA1) + 1

                If NUM1 < 10 Then
                    PA1 = "00" & NUM1
                ElseIf NUM1 > 9 And NUM1 < 100 Then
                    PA1 = "0" & NUM1
                ElseIf NUM1 > 99 Then
                    PA1 = NUM1
                End If
            Else
                ' A selected item instead gets the key of 選擇項2_tb with "-1" appended, placing the
                ' new row beneath it.
                PA1 = 選擇項2_tb.Text & "-1"
            End If


            SQL_業務系統管理.SQL_合約報價明細表_新增資料()

        Next
        ' After reloading, every row's sort key is rewritten from its grid index (0 → "000", 42 →
        ' "042", 120 → 120). The second save then stores these contiguous keys.
        Set_合約報價明細表()

        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            SQL_Module.MyModule1.計算顯示2()
            SQL_Module.MyModule1.進度條1()
            If i < 10 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "00" & i
            ElseIf i > 9 And i < 100 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
            ElseIf i > 99 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = i
            End If

        Next

        報價明細表存檔()
        SQL_Module.MyModule1.計算顯示3()

    End Sub
    ''' <summary>
    ''' Saves the summary first, then the details, then reloads the grid. 資料數 counts a single pass
    ''' because only one detail save runs here.
    ''' </summary>
    Private Sub 報價明細表存檔_bt_Click(sender As Object, e As EventArgs) Handles 報價明細表存檔_bt.Click
        If 報價明細表_dgv.Rows.Count = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有可以存檔的資料!!")
            Else
                MsgBox("Tidak ada data untuk diarsipkan!!")
            End If

            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count
        進度條視窗.Show()
        報價總表存檔按鈕()
        報價明細表存檔()
        Set_合約報價明細表()
        預估利潤存檔()
        SQL_Module.MyModule1.計算顯示3()

        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Arsip selesai!!")
        End If

    End Sub
    ''' <summary>
    ''' Both modes save the grid first so that pending edits are not lost when the grid is reloaded
    ''' after deleting.
    ''' </summary>
    Private Sub 總表選擇刪除1_bt_Click(sender As Object, e As EventArgs) Handles 總表選擇刪除1_bt.Click
        If 啟用批量選擇_ch.Checked = False Then
            If 明細表流水_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("請先選擇要刪除的資料是哪一筆!!")
                Else
                    MsgBox("Silakan pilih data mana yang akan dihapus terlebih dahulu!!")
                End If
                Exit Sub
            End If

            資料數 = 報價明細表_dgv.Rows.Count
            進度條視窗.Show()
            報價明細表存檔()
            ' Single mode deletes the record whose serial is shown in 明細表流水_tb.
            PA9 = 明細表流水_tb.Text
            SQL_業務系統管理.SQL_合約報價明細表_刪除資料()
            Set_合約報價明細表()
            SQL_Module.MyModule1.計算顯示3()
        Else
            資料數 = 報價明細表_dgv.Rows.Count * 2
            進度條視窗.Show()
            報價明細表存檔()
            ' Batch mode deletes every row whose "S" cell is ticked. The grid is reloaded only
            ' after the loop, so row indices stay valid while it runs.
            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                SQL_Module.MyModule1.計算顯示2()
                SQL_Module.MyModule1.進度條1()
                If 報價明細表_dgv("S", i).Value = True Then
                    PA9 = 報價明細表_dgv.Rows(i).Cells("流水號").Value.ToString()
                    SQL_業務系統管理.SQL_合約報價明細表_刪除資料()
                End If
            Next
            SQL_Module.MyModule1.計算顯示3()
            Set_合約報價明細表()
            啟用批量選擇_ch.Checked = 0
        End If
    End Sub
    ''' <summary>
    ''' Requires both a contract and a material code, saves the grid, then stages blank defaults
    ''' with the chosen material code for 明細表新增資料.
    ''' </summary>
    Private Sub 選擇材料新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles 選擇材料新增到明細表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If


        If 料號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇物料!!")
            Else
                MsgBox("Tidak ada bahan yang dipilih!!")
            End If

            Exit Sub
        End If

        資料數 = 報價明細表_dgv.Rows.Count * 2
        進度條視窗.Show()
        報價明細表存檔()

        PA = 合約編號_tb.Text
        PA2 = ""
        PA3 = ""
        PA4 = ""
        PA5 = "0"
        PA6 = "0"
        PA7 = "0"
        PA8 = ""
        PA10 = "0"
        PA11 = ""
        PA12 = ""
        PA14 = ""
        PA15 = 料號_tb.Text
        PA16 = ""
        BL = False
        BL1 = False
        BL2 = False
        BL3 = False
        BL4 = False
        BL5 = False
        BL6 = False
        BL7 = False
        BL8 = False
        BL9 = True

        ' The historical unit price is carried into PA13 only when the checkbox asks for it;
        ' otherwise PA13 is cleared.
        If 帶上歷史單價_ch.Checked = True Then
            PA13 = 歷史單價_tb.Text
        Else
            PA13 = ""
        End If

        明細表新增資料()
        SQL_Module.MyModule1.計算顯示3()
    End Sub
End Class
