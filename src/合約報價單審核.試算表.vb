' Handles the quote-sheet and trial-calculation side of the contract quote review form: saving the
' summary and detail grids, creating and renaming trial sheets and floor/circuit entries, adding
' materials to a sheet, and saving the trial grid. Each database step follows the same pattern.
' The form copies control or grid values into the shared PA and BL fields, then calls an SQL_
' routine that reads them; for lookups, the result is read from the shared dr reader and conn is
' closed afterwards. Because the fields are shared, the order of assignments before each SQL_ call
' decides what that call sees. New sheet and floor codes are derived from the last stored code by
' incrementing its two trailing digits.
Partial Public Class 合約報價單審核
    Inherits Form


#Region "合約報價總表-存檔按鈕"
    ''' <summary>
    ''' Saves the summary grid through 報價總表存檔, then loads the contract header values into the shared
    ''' PA and BL fields for SQL_合約修改2 and refreshes the summary and contract list; nothing happens
    ''' when the summary grid has no rows.
    ''' </summary>
    Private Sub 報價總表存檔按鈕()
        If 報價總表_dgv.Rows.Count = 0 Then Exit Sub
        報價總表存檔()

        PA37 = 合約種類_cb.Text
        PA36 = 合約種類_tb.Text
        PA = 合約編號_tb.Text
        PA36 = 客戶名稱_tb.Text
        PA35 = 負責人_A_cb.Text
        PA34 = 工程地點_tb.Text
        PA33 = 客戶地址_tb.Text
        PA32 = 工程名稱_中_tb.Text
        PA31 = 工程名稱_英_tb.Text
        PA30 = 選擇公司_cb.Text
        PA29 = 負責人_B_cb.Text
        PA28 = 我司地址_tb.Text

        ' The numeric payment and period values go into PA fields just like the text values, so
        ' SQL_合約修改2 receives header text and amounts through one set of fields.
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
        PA12 = 合約種類_cb.Text
        ' The signing date is passed as text with zero-padded month and day in yyyy/MM/dd order,
        ' not as a date value.
        PA13 = Format(立約日期_dtp.Value, "yyyy/MM/dd")
        PA44 = 合約編號2_tb.Text
        PA45 = 合約編號3_tb.Text
        PA46 = 合約編號1_tb.Text
        PA47 = 工程期_ch.Text
        BL1 = 合約停止_ch.Checked


        ' The header update runs before both refreshes, so the reloaded summary and contract list
        ' show the values just written.
        Call SQL_合約修改2()
        Call Set_合約報價總表()

        Call Set_合約清單()


    End Sub
#End Region

#Region "合約報價明細表-存檔"
    ''' <summary>
    ''' Writes the detail grid back row by row: each pass copies one row's cells into PA1 to PA16
    ''' and BL to BL8 and calls SQL_合約報價明細表_存檔, which reads those fields. After the loop, the
    ''' estimated labour cost total is handed to 預估利潤存檔.
    ''' </summary>
    Private Sub 報價明細表存檔()

        '報價明細表的 for 迴圈存檔
        For x As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1

            ' ToString on a cell Value throws when the cell holds Nothing, so every named column
            ' needs a value for the loop to finish; a DBNull value becomes an empty string.
            PA1 = 報價明細表_dgv.Rows(x).Cells("排序").Value.ToString
            PA2 = 報價明細表_dgv.Rows(x).Cells("ITEM").Value.ToString
            PA3 = 報價明細表_dgv.Rows(x).Cells("DESCRIPTION").Value.ToString
            PA4 = 報價明細表_dgv.Rows(x).Cells("UNIT").Value.ToString
            PA5 = 報價明細表_dgv.Rows(x).Cells("QTY").Value.ToString
            PA6 = 報價明細表_dgv.Rows(x).Cells("UNIT PRICE (RP)").Value.ToString
            PA7 = 報價明細表_dgv.Rows(x).Cells("AMOUNT (RP)").Value.ToString
            PA8 = 報價明細表_dgv.Rows(x).Cells("REMARKS").Value.ToString
            PA9 = 報價明細表_dgv.Rows(x).Cells("流水號").Value.ToString
            PA10 = 報價明細表_dgv.Rows(x).Cells("實際數量").Value.ToString
            PA11 = 報價明細表_dgv.Rows(x).Cells("工資成本單價").Value.ToString
            PA12 = 報價明細表_dgv.Rows(x).Cells("工資報價單價").Value.ToString
            PA13 = 報價明細表_dgv.Rows(x).Cells("材料成本單價").Value.ToString
            PA14 = 報價明細表_dgv.Rows(x).Cells("材料報價單價").Value.ToString
            PA15 = 報價明細表_dgv.Rows(x).Cells("料號").Value.ToString

            ' The 不計 flag and D1 to D8 are assigned to the BL fields without ToString, unlike the
            ' text columns.
            BL = 報價明細表_dgv.Rows(x).Cells("不計").Value
            PA16 = 報價明細表_dgv.Rows(x).Cells("材料係數").Value.ToString

            BL1 = 報價明細表_dgv.Rows(x).Cells("D1").Value
            BL2 = 報價明細表_dgv.Rows(x).Cells("D2").Value
            BL3 = 報價明細表_dgv.Rows(x).Cells("D3").Value
            BL4 = 報價明細表_dgv.Rows(x).Cells("D4").Value
            BL5 = 報價明細表_dgv.Rows(x).Cells("D5").Value
            BL6 = 報價明細表_dgv.Rows(x).Cells("D6").Value
            BL7 = 報價明細表_dgv.Rows(x).Cells("D7").Value
            BL8 = 報價明細表_dgv.Rows(x).Cells("D8").Value
            Call SQL_合約報價明細表_存檔()

        Next


        ' An empty labour total is replaced with "0" in the text box itself, so the value passed
        ' on is never empty.
        If 預估工資總成本_tb.Text = "" Then 預估工資總成本_tb.Text = "0"

        PA37 = 預估工資總成本_tb.Text

        Call 預估利潤存檔()

    End Sub
#End Region

#Region "合約報價試算表"
    ''' <summary>
    ''' Looks up the chosen sheet name within the contract and, if found, loads its factor and sheet
    ''' code. Setting 表號_tb raises 表號_tb_TextChanged, which reloads the control table for that code
    ''' before the floor/circuit list is rebuilt.
    ''' </summary>
    Private Sub 試算表_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 試算表_cb.SelectedIndexChanged
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text

        PA3 = 試算表_cb.Text
        Call SQL_合約試算分表重複查詢()

        If dr.Read Then
            係數_nud.Value = dr("係數")
            表號_tb.Text = dr("表號").ToString
        End If

        Call 合約試算控制下拉清單()

    End Sub
#End Region

#Region "合約報價試算控制表"
    ''' <summary>
    ''' Loads the header code of the chosen floor/circuit within the current contract and sheet into
    ''' 表頭_tb.
    ''' </summary>
    Private Sub 樓層_迴路_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 樓層_迴路_cb.SelectedIndexChanged

        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        Call SQL_合約試算控制表重複查詢()

        If dr.Read Then
            表頭_tb.Text = dr("表頭")

        End If

    End Sub


#End Region

#Region "合約試算控制表-建立"
    ''' <summary>
    ''' Any change of the sheet code, whether typed or set by code, reruns the control-table query
    ''' for the current contract.
    ''' </summary>
    Private Sub 表號_tb_TextChanged(sender As Object, e As EventArgs) Handles 表號_tb.TextChanged
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        Set_合約試算控制表_查詢()
    End Sub
#End Region

#Region "合約報價試算表新增修改試算表名稱"

    ''新增試算表
    Private Sub 新增試算表_bt_Click(sender As Object, e As EventArgs) Handles 新增試算表_bt.Click

        ' A contract must be chosen, and the new name must not already exist in this contract,
        ' before a sheet code is generated.
        If 合約編號_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        PA = 合約編號_tb.Text

        PA3 = 試算表_cb.Text
        Call SQL_合約試算分表重複查詢()


        If dr.Read Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("[試算表]名稱重複，請重新輸入!!")
            Else
                MsgBox("[Spreadsheet] Nama duplikat, silakan masukkan kembali!!")
            End If
            conn.Close()
            Exit Sub
        End If

        PA = 合約編號_tb.Text

        conn.Close()
        ' The new code continues from the last stored sheet code; with no sheet yet, "B00" is
        ' used, so the first sheet gets "B01".
        Call SQL_合約試算分表_最後一筆資料()

        Dim 新表號 As String

        If dr.Read Then
            新表號 = dr("表號").ToString
        Else
            新表號 = "B00"
        End If
        conn.Close()

        ' Takes the last two characters as a number and adds one: "B07" gives 8 and "B08"; "B09"
        ' gives 10 and "B10". Non-digit trailing characters make Double.Parse throw. At 100 or
        ' more neither branch applies, and 新表號 keeps the last stored code.
        Dim x As Integer = CInt(Double.Parse(Microsoft.VisualBasic.Right(新表號, 2)) + 1)


        If x < 10 Then
            新表號 = "B0" & x
        ElseIf x > 9 And x < 100 Then
            新表號 = "B" & x
        End If
        表號_tb.Text = 新表號

        ' PA1 and PA2 carry the new name and code, while PA still holds the contract number set
        ' above.
        PA1 = 試算表_cb.Text
        PA2 = 表號_tb.Text

        Call SQL_合約試算分表_新增()

        Call 合約試算分下拉清單()

        If 全域變數.系統語言 = "繁體中文" Then
            MsgBox("新增完成!!")
        Else
            MsgBox("Tambahkan selesai!!")
        End If

        conn.Close()


    End Sub
    ''修改試算表名稱
    Private Sub 修改試算表名稱_bt_Click(sender As Object, e As EventArgs) Handles 修改試算表名稱_bt.Click

        ' Rejects a name already used in this contract, then sends the new name in PA1 with the
        ' current sheet code in PA2 to SQL_合約試算分表_試算表修改.
        PA = 合約編號_tb.Text

        PA3 = 試算表_cb.Text
        Call SQL_合約試算分表重複查詢()

        If dr.Read Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("[試算表]名稱重複，請重新輸入!!")
            Else
                MsgBox("[Spreadsheet] Nama duplikat, silakan masukkan kembali!!")
            End If
            conn.Close()
            Exit Sub
        End If
        PA = 合約編號_tb.Text
        PA1 = 試算表_cb.Text
        PA2 = 表號_tb.Text
        Call SQL_合約試算分表_試算表修改()
        Call 合約試算分下拉清單()

        If 全域變數.系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If

        conn.Close()


    End Sub
#End Region

#Region "合約試算表新增修改樓層_迴圈&新增物件"

    Private Sub 新增物件_bt_Click(sender As Object, e As EventArgs) Handles 新增物件_bt.Click
        ' The 40-entry limit is checked against the control grid's current row count, so it
        ' depends on that grid showing the current sheet.
        If 試算控制表_dgv.Rows.Count = 40 Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("單一試算表內最多只能建立40個[樓層/迴路]!!")
            Else
                MsgBox("Maksimal 40 [lantai/sirkuit] dapat dibuat dalam satu spreadsheet!!")
            End If
            Exit Sub
        End If
        If 合約編號_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text

        Call SQL_合約試算控制表重複查詢()
        If dr.Read Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("[樓層/迴路]名稱重複，請重新輸入!!")
            Else
                MsgBox("Nama [Lantai/Sirkuit] digandakan, silakan masuk kembali!!")
            End If
            conn.Close()
            Exit Sub
        End If
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        conn.Close()
        ' Header codes follow the sheet-code scheme with prefix "A": no stored entry gives "A00"
        ' and so "A01", and "A09" is followed by "A10".
        Call SQL_合約試算控制表_最後一筆資料()

        Dim 新表頭 As String

        If dr.Read Then
            新表頭 = dr("表頭").ToString
        Else
            新表頭 = "A00"
        End If
        conn.Close()

        Dim x As Integer = CInt(Double.Parse(Microsoft.VisualBasic.Right(新表頭, 2)) + 1)


        If x < 10 Then
            新表頭 = "A0" & x
        ElseIf x > 9 And x < 100 Then
            新表頭 = "A" & x
        End If
        表頭_tb.Text = 新表頭

        PA4 = 樓層_迴路_cb.Text
        PA2 = 表號_tb.Text
        PA5 = 表頭_tb.Text
        Call SQL_合約試算控制表_新增()

        Call 合約試算控制下拉清單()
        ' Both the dropdown and the grid are reloaded, so the next limit check counts the entry
        ' just added.
        Call Set_合約試算控制表_查詢()

        If 全域變數.系統語言 = "繁體中文" Then
            MsgBox("新增完成!!")
        Else
            MsgBox("Tambahkan selesai!!")
        End If



        conn.Close()
    End Sub

    ''' <summary>
    ''' Uses the same duplicate-name check as adding; the renamed entry is passed by its header code
    ''' in PA5 along with the new name in PA4.
    ''' </summary>
    Private Sub 修改樓層_迴圈_bt_Click(sender As Object, e As EventArgs) Handles 修改樓層_迴圈_bt.Click

        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text

        Call SQL_合約試算控制表重複查詢()
        If dr.Read Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("[樓層/迴路]名稱重複，請重新輸入!!")
            Else
                MsgBox("Nama [Lantai/Sirkuit] digandakan, silakan masuk kembali!!")
            End If
            conn.Close()
            Exit Sub
        End If

        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        PA5 = 表頭_tb.Text
        Call SQL_合約試算控制表_樓層迴路修改()
        Call 合約試算控制下拉清單()
        Call Set_合約試算控制表_查詢()

        If 全域變數.系統語言 = "繁體中文" Then
            MsgBox("修改完成!!")
        Else
            MsgBox("Modifikasi selesai!!")
        End If


        conn.Close()
    End Sub

#End Region


#Region "建立試算明細表"
    ''' <summary>
    ''' Checks that a contract, a floor/circuit and a material are chosen, then saves the grid
    ''' through 存檔 so pending edits are written before Set_試算明細表 runs after the insert.
    ''' </summary>
    Private Sub 材料加入1_bt_Click(sender As Object, e As EventArgs) Handles 材料加入1_bt.Click

        If 合約編號_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If

        If 樓層_迴路_cb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("[樓層/迴路]沒有選擇!!")
            Else
                MsgBox("[lantai/sirkuit] tidak dipilih!!")
            End If
            Exit Sub
        End If

        If 料號1_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有選擇物料!!")
            Else
                MsgBox("Tidak ada bahan yang dipilih!!")
            End If
            Exit Sub
        End If

        Call 存檔()


        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA6 = 料號1_tb.Text
        ' A material counts as a duplicate when the same part number already exists under this
        ' contract and sheet code.
        Call SQL_合約試算明細表重複查詢()

        If dr.Read Then

            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("要加入試算表的物料重複，請重新輸入!!")
            Else
                MsgBox("Untuk menambahkan duplikat item ke neraca saldo, silakan masukkan kembali!!")
            End If

        Else
            ' The lookup's connection is closed before the insert runs; on a duplicate it is
            ' closed at the end instead.
            conn.Close()
            Call SQL_合約試算明細表_新增物料()

            Call Set_試算明細表()
        End If


        conn.Close()
    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so setting Checked in code does not raise either
    ''' handler again. The pair acts as a switch: direct input makes cells edit on entry, and the
    ''' calculator option makes editing wait for F2.
    ''' </summary>
    Private Sub 直接輸入_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 直接輸入_ch.Click
        直接輸入_ch.Checked = True
        使用計算機_ch.Checked = False

        If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnF2
        Else
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        End If

    End Sub

    Private Sub 使用計算機_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 使用計算機_ch.Click
        直接輸入_ch.Checked = False
        使用計算機_ch.Checked = True

        If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnF2
        Else
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        End If
    End Sub


#End Region

#Region "試算表-存檔"
    ''' <summary>
    ''' Without a contract or sheet code, shows a message and writes nothing. Otherwise it sends
    ''' every trial-grid row to SQL_合約試算明細表_修改, with PA and PA1 fixed to contract and sheet code.
    ''' Cell 0 goes to PA43, cells 3 to 42 to PA2 to PA41, cell 43 to BL1 and cell 44 to PA42; cells
    ''' 1 and 2 are not sent.
    ''' </summary>
    Private Sub 存檔()
        If 合約編號_tb.Text = "" Or 表號_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        PA = 合約編號_tb.Text
        PA1 = 表號_tb.Text

        For x As Integer = 0 To 試算表_dgv.Rows.Count - 1 Step 1

            PA43 = 試算表_dgv.Rows(x).Cells(0).Value
            PA2 = 試算表_dgv.Rows(x).Cells(3).Value
            PA3 = 試算表_dgv.Rows(x).Cells(4).Value
            PA4 = 試算表_dgv.Rows(x).Cells(5).Value
            PA5 = 試算表_dgv.Rows(x).Cells(6).Value
            PA6 = 試算表_dgv.Rows(x).Cells(7).Value
            PA7 = 試算表_dgv.Rows(x).Cells(8).Value
            PA8 = 試算表_dgv.Rows(x).Cells(9).Value
            PA9 = 試算表_dgv.Rows(x).Cells(10).Value
            PA10 = 試算表_dgv.Rows(x).Cells(11).Value
            PA11 = 試算表_dgv.Rows(x).Cells(12).Value
            PA12 = 試算表_dgv.Rows(x).Cells(13).Value
            PA13 = 試算表_dgv.Rows(x).Cells(14).Value
            PA14 = 試算表_dgv.Rows(x).Cells(15).Value
            PA15 = 試算表_dgv.Rows(x).Cells(16).Value
            PA16 = 試算表_dgv.Rows(x).Cells(17).Value
            PA17 = 試算表_dgv.Rows(x).Cells(18).Value
            PA18 = 試算表_dgv.Rows(x).Cells(19).Value
            PA19 = 試算表_dgv.Rows(x).Cells(20).Value
            PA20 = 試算表_dgv.Rows(x).Cells(21).Value
            PA21 = 試算表_dgv.Rows(x).Cells(22).Value
            PA22 = 試算表_dgv.Rows(x).Cells(23).Value
            PA23 = 試算表_dgv.Rows(x).Cells(24).Value
            PA24 = 試算表_dgv.Rows(x).Cells(25).Value
            PA25 = 試算表_dgv.Rows(x).Cells(26).Value
            PA26 = 試算表_dgv.Rows(x).Cells(27).Value
            PA27 = 試算表_dgv.Rows(x).Cells(28).Value
            PA28 = 試算表_dgv.Rows(x).Cells(29).Value
            PA29 = 試算表_dgv.Rows(x).Cells(30).Value
            PA30 = 試算表_dgv.Rows(x).Cells(31).Value
            PA31 = 試算表_dgv.Rows(x).Cells(32).Value
            PA32 = 試算表_dgv.Rows(x).Cells(33).Value
            PA33 = 試算表_dgv.Rows(x).Cells(34).Value
            PA34 = 試算表_dgv.Rows(x).Cells(35).Value
            PA35 = 試算表_dgv.Rows(x).Cells(36).Value
            PA36 = 試算表_dgv.Rows(x).Cells(37).Value
            PA37 = 試算表_dgv.Rows(x).Cells(38).Value
            PA38 = 試算表_dgv.Rows(x).Cells(39).Value
            PA39 = 試算表_dgv.Rows(x).Cells(40).Value
            PA40 = 試算表_dgv.Rows(x).Cells(41).Value
            PA41 = 試算表_dgv.Rows(x).Cells(42).Value
            BL1 = 試算表_dgv.Rows(x).Cells(43).Value
            PA42 = 試算表_dgv.Rows(x).Cells(44).Value
            Call SQL_合約試算明細表_修改()

        Next


    End Sub
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        Call 存檔()
        ' 存檔 has already warned about an empty contract or sheet code; this repeat of its test
        ' only keeps the success message from showing in that case.
        If 合約編號_tb.Text = "" Or 表號_tb.Text = "" Then Exit Sub

        If 全域變數.系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Arsip selesai!!")
        End If

    End Sub
#End Region

End Class
