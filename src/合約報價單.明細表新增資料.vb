' Feeds rows into the contract quotation detail table through SQL_合約報價明細表_新增資料 in three ways, and
' rewrites a row's material through SQL_合約報價明細表_存檔_料號; the rest drives the 視窗3_pl editing panel
' and its ITEM numeral lists. The first way adds a main-item header followed by its BOM rows, the
' second adds the checked rows of a second grid, and the third adds one row whose values the
' caller has already set. Each add path checks the form's text boxes, calls 報價明細表存檔, fills the
' shared PA and BL values, and works out a 排序 key in PA1 before each insert. After the inserts it
' calls Set_合約報價明細表, rewrites 排序 from grid position and calls 報價明細表存檔 again. The key is the last
' stored 排序 plus one when 選擇項1_tb is empty, or is built from 選擇項2_tb when it is not.
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class 合約報價單
    Inherits Form

    ''' <summary>
    ''' Adds the chosen main item as a header row, then one row per BOM grid row; the contract, ITEM
    ''' and main item boxes must all be filled first, or nothing is inserted.
    ''' </summary>
    Private Sub BOM新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles BOM新增到明細表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        If ITEM4_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇ITEM!!")
            Else
                MsgBox("Silakan pilih ITEM terlebih dahulu!!")
            End If
            Exit Sub
        End If
        If 主項目_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇主項目!!")
            Else
                MsgBox("Silakan pilih item utama terlebih dahulu!!")
            End If
            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count * 2 + BOM表明細_dgv.Rows.Count
        進度條視窗.Show()

        報價明細表存檔()

        ' Header row values: contract, ITEM and main item text, zero quantities and blank texts,
        ' with BL9 the only flag set to True.
        PA = 合約編號_tb.Text
        PA2 = ITEM4_cb.Text
        PA3 = 主項目_tb.Text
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
        ' With no selected row, the key is the last stored 排序 plus one, padded to three digits:
        ' "007" gives 8 and "008", "099" gives "100", and when no row is read, "000" gives "001".
        If 選擇項1_tb.Text = "" Then
            SQL_合約報價明細表_最後一筆排序()
            If dr.Read Then
                PA1 = dr.Item("排序")
            Else
                PA1 = "000"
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
            ' With a row selected, the header key is 選擇項2_tb plus "-00", e.g. "5-00", and its BOM
            ' rows follow as "5-01", "5-02" and so on.
            PA1 = 選擇項2_tb.Text & "-" & "00"
        End If
        SQL_合約報價明細表_新增資料()

        ' BL to BL9, PA13 and PA16 are not assigned in this loop, so every BOM row keeps the
        ' values set for the header above, including BL9 = True.
        For i As Integer = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()

            PA2 = BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString
            PA3 = BOM表明細_dgv.Rows(i).Cells("項目").Value.ToString
            PA4 = BOM表明細_dgv.Rows(i).Cells("單位").Value.ToString
            PA5 = BOM表明細_dgv.Rows(i).Cells("數量").Value.ToString
            PA6 = "0"
            PA7 = "0"
            PA8 = ""
            ' PA10 takes the same 數量 text as PA5.
            PA10 = BOM表明細_dgv.Rows(i).Cells("數量").Value.ToString
            PA11 = ""
            PA12 = ""
            PA14 = ""
            PA15 = BOM表明細_dgv.Rows(i).Cells("料號").Value.ToString

            合約報價明細表_最後一筆資料()
            If 選擇項1_tb.Text = "" Then
                SQL_合約報價明細表_最後一筆排序()
                If dr.Read Then
                    PA1 = dr.Item("排序")
                Else
                    PA1 = "000"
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
                ' 項次 goes through CInt, so text that cannot convert throws; below 10 it gets a
                ' leading zero (3 under "5" gives "5-03"), from 10 on it is used as is ("5-12").
                If CInt(BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString) < 10 Then
                    PA1 = 選擇項2_tb.Text & "-" & "0" & BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString
                ElseIf CInt(BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString) > 9 Then
                    PA1 = 選擇項2_tb.Text & "-" & BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString
                End If

            End If
            ' One insert per BOM row, made only after PA1 is set on either branch.
            SQL_合約報價明細表_新增資料()


        Next i
        ' Set_合約報價明細表 runs once after all inserts, so the loop below walks the grid rows as they
        ' stand after that call.
        Set_合約報價明細表()

        ' 排序 is rewritten from each row's position in the grid, starting at 0 for the first row,
        ' before the grid goes to 報價明細表存檔.
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()
            If i < 10 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "000" & i
            ElseIf i > 9 And i < 100 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
            ElseIf i > 99 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = i
            End If
        Next i
        報價明細表存檔()
        MyModule1.計算顯示3()

    End Sub

    ''' <summary>
    ''' Inserts one row per checked row of 報價明細表2_dgv; only the contract box is checked first, so
    ''' neither ITEM nor main item is needed.
    ''' </summary>
    Private Sub 選取資料新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles 選取資料新增到明細表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count * 2 + 報價明細表2_dgv.Rows.Count
        進度條視窗.Show()

        報價明細表存檔()

        For i As Integer = 0 To 報價明細表2_dgv.Rows.Count - 1 Step 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()

            ' Unchecked rows are skipped, but the progress calls above still run once for every
            ' row.
            If 報價明細表2_dgv.Rows(i).Cells("選擇").Value = True Then


                PA = 合約編號_tb.Text
                PA2 = 報價明細表2_dgv.Rows(i).Cells("ITEM").Value.ToString
                PA3 = 報價明細表2_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString
                PA4 = 報價明細表2_dgv.Rows(i).Cells("UNIT").Value.ToString
                PA5 = 報價明細表2_dgv.Rows(i).Cells("QTY").Value.ToString
                PA6 = "0"
                PA7 = "0"
                PA8 = ""
                PA10 = 報價明細表2_dgv.Rows(i).Cells("QTY").Value.ToString
                PA11 = ""
                PA12 = ""
                PA13 = ""
                PA14 = ""
                PA15 = 報價明細表2_dgv.Rows(i).Cells("料號").Value.ToString
                PA16 = 報價明細表2_dgv.Rows(i).Cells("材料係數").Value.ToString
                ' 不計, D1 to D8 and 預設 come straight from the cells, so each row carries its source
                ' row's flags rather than the fixed header values used by the BOM path.
                BL = 報價明細表2_dgv.Rows(i).Cells("不計").Value
                BL1 = 報價明細表2_dgv.Rows(i).Cells("D1").Value
                BL2 = 報價明細表2_dgv.Rows(i).Cells("D2").Value
                BL3 = 報價明細表2_dgv.Rows(i).Cells("D3").Value
                BL4 = 報價明細表2_dgv.Rows(i).Cells("D4").Value
                BL5 = 報價明細表2_dgv.Rows(i).Cells("D5").Value
                BL6 = 報價明細表2_dgv.Rows(i).Cells("D6").Value
                BL7 = 報價明細表2_dgv.Rows(i).Cells("D7").Value
                BL8 = 報價明細表2_dgv.Rows(i).Cells("D8").Value
                BL9 = 報價明細表2_dgv.Rows(i).Cells("預設").Value

                合約報價明細表_最後一筆資料()
                If 選擇項1_tb.Text = "" Then
                    SQL_合約報價明細表_最後一筆排序()
                    If dr.Read Then
                        PA1 = dr.Item("排序")
                    Else
                        ' The fallback here is "00", which still yields 1 and "001".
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
                    ' + binds tighter than &, so the suffix is the source row index plus one;
                    ' checked rows 0 and 2 under "5" give "5-1" and "5-3", as unchecked rows are
                    ' still counted.
                    PA1 = 選擇項2_tb.Text & "-" & i + 1


                End If
                SQL_合約報價明細表_新增資料()

            End If


        Next i
        Set_合約報價明細表()

        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()
            If i < 10 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "000" & i
            ElseIf i > 9 And i < 100 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
            ElseIf i > 99 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = i
            End If
        Next i
        報價明細表存檔()
        ' After the final save, 全部取消_bt.PerformClick runs that button's Click handler.
        MyModule1.計算顯示3()
        全部取消_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Inserts one row from whatever PA and BL values the caller has already set; only the 排序 key
    ''' in PA1 is computed here.
    ''' </summary>
    Private Sub 明細表新增資料()

        合約報價明細表_最後一筆資料()
        If 選擇項1_tb.Text = "" Then
            SQL_合約報價明細表_最後一筆排序()
            If dr.Read Then
                PA1 = dr.Item("排序")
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
            ' With a row selected, every call gives the same key, 選擇項2_tb plus "-1".
            PA1 = 選擇項2_tb.Text & "-1"
        End If

        SQL_合約報價明細表_新增資料()

        ' When 複製報價 is True, the Set_合約報價明細表 call, the renumbering and the save are all skipped.
        If 複製報價 = False Then
            Set_合約報價明細表()

            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
                MyModule1.計算顯示2()
                MyModule1.進度條1()
                ' This renumber pads to three digits: row 3 gets "003", row 45 gets "045", row 120
                ' gets 120.
                If i < 10 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "00" & i
                ElseIf i > 9 And i < 100 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
                ElseIf i > 99 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = i
                End If
            Next i
            報價明細表存檔()
        End If



    End Sub

    ''' <summary>
    ''' Rewrites the row whose serial is in 明細表流水_tb with the chosen part number, ITEM3_cb,
    ''' requested quantity and unit, and optionally the history price; both the serial and part
    ''' number boxes must be filled.
    ''' </summary>
    Private Sub 修改明細表上的材料指定_bt_Click(sender As Object, e As EventArgs) Handles 修改明細表上的材料指定_bt.Click
        If 明細表流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要修改的資料是哪一筆!!")
            Else
                MsgBox("Silakan pilih data mana yang akan dimodifikasi terlebih dahulu!!")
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

        資料數 = 報價明細表_dgv.Rows.Count
        進度條視窗.Show()

        報價明細表存檔()

        PA = 合約編號_tb.Text
        PA9 = 明細表流水_tb.Text
        PA15 = 料號_tb.Text
        PA2 = ITEM3_cb.Text
        ' PA5 takes the numeric control value, not text.
        PA5 = 申請數_nud.Value
        PA4 = 單位2_tb.Text
        If 帶上歷史單價_ch.Checked = True Then
            ' SQL2 is an extra SET fragment for the update. The thousands separators are dropped and
            ' single quotes doubled so the price text stays a number inside the N'...' literal. When
            ' the box is unchecked, the stored cost price is left unchanged.
            SQL2 = ", 材料成本單價 = N'" & 歷史單價_tb.Text.Replace(",", "").Replace("'", "''") & "' "
        Else
            SQL2 = ""
        End If

        ' SQL2 is assigned on both branches before this call, so no fragment left over from an
        ' earlier click carries into it.
        SQL_合約報價明細表_存檔_料號()

        ' Unlike the add paths, nothing is renumbered or saved again after this.
        Set_合約報價明細表()

        MyModule1.計算顯示3()
    End Sub


    ''' <summary>
    ''' Toggles column 0 only when the grid has rows, but reapplies the grid format either way.
    ''' </summary>
    Private Sub 排序2_bt_Click(sender As Object, e As EventArgs) Handles 排序2_bt.Click
        If 報價明細表_dgv.Rows.Count > 0 Then
            If 報價明細表_dgv.Columns(0).Visible = False Then
                報價明細表_dgv.Columns(0).Visible = True
            Else
                報價明細表_dgv.Columns(0).Visible = False
            End If
        End If
        Set_合約報價明細表格式()
    End Sub

    ''' <summary>
    ''' Opens or closes 視窗3_pl; opening clears the coordinate boxes and numbers, selects uppercase
    ''' numerals and loads ITEM2_cb with the same list as 中文大寫2_ch's handler.
    ''' </summary>
    Private Sub 明細表編輯()
        If 視窗3_pl.Visible = False Then
            視窗3_pl.Location = New Point(123, 58)
            視窗3_pl.Visible = True

            目前選擇 = "讀取資料"
            座標1_lb.Text = 目前選擇

            X_2_tb.Text = ""
            Y_2_tb.Text = ""

            NUD_04.Value = 0
            NUD_05.Value = 0
            NUD_06.Value = 0

            中文大寫2_ch.Checked = True
            中文小寫2_ch.Checked = False
            數字2_ch.Checked = False

            ' A blank entry first, then the uppercase numerals for 1 to 20.
            ITEM2_cb.Items.Clear()
            ITEM2_cb.Items.Add("")
            ITEM2_cb.Items.Add("壹")
            ITEM2_cb.Items.Add("貳")
            ITEM2_cb.Items.Add("參")
            ITEM2_cb.Items.Add("肆")
            ITEM2_cb.Items.Add("伍")
            ITEM2_cb.Items.Add("陸")
            ITEM2_cb.Items.Add("柒")
            ITEM2_cb.Items.Add("捌")
            ITEM2_cb.Items.Add("玖")
            ITEM2_cb.Items.Add("拾")
            ITEM2_cb.Items.Add("拾壹")
            ITEM2_cb.Items.Add("拾貳")
            ITEM2_cb.Items.Add("拾參")
            ITEM2_cb.Items.Add("拾肆")
            ITEM2_cb.Items.Add("拾伍")
            ITEM2_cb.Items.Add("拾陸")
            ITEM2_cb.Items.Add("拾柒")
            ITEM2_cb.Items.Add("拾捌")
            ITEM2_cb.Items.Add("拾玖")
            ITEM2_cb.Items.Add("貳拾")


            Set_報價明細表_dgv_利潤表開啟()

            視窗3_pl.BringToFront()
        Else
            視窗3_pl.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Bound to Click, not CheckedChanged; each of the three numeral handlers turns its own box on
    ''' and the other two off so they act as one choice, then reloads ITEM2_cb.
    ''' </summary>
    Private Sub 中文大寫2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文大寫2_ch.Click
        中文大寫2_ch.Checked = True
        中文小寫2_ch.Checked = False
        數字2_ch.Checked = False

        ITEM2_cb.Items.Clear()
        ITEM2_cb.Items.Add("")
        ITEM2_cb.Items.Add("壹")
        ITEM2_cb.Items.Add("貳")
        ITEM2_cb.Items.Add("參")
        ITEM2_cb.Items.Add("肆")
        ITEM2_cb.Items.Add("伍")
        ITEM2_cb.Items.Add("陸")
        ITEM2_cb.Items.Add("柒")
        ITEM2_cb.Items.Add("捌")
        ITEM2_cb.Items.Add("玖")
        ITEM2_cb.Items.Add("拾")
        ITEM2_cb.Items.Add("拾壹")
        ITEM2_cb.Items.Add("拾貳")
        ITEM2_cb.Items.Add("拾參")
        ITEM2_cb.Items.Add("拾肆")
        ITEM2_cb.Items.Add("拾伍")
        ITEM2_cb.Items.Add("拾陸")
        ITEM2_cb.Items.Add("拾柒")
        ITEM2_cb.Items.Add("拾捌")
        ITEM2_cb.Items.Add("拾玖")
        ITEM2_cb.Items.Add("貳拾")
    End Sub

    ''' <summary>
    ''' Same shape in lowercase numerals: a blank entry, then 1 to 20.
    ''' </summary>
    Private Sub 中文小寫2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文小寫2_ch.Click
        中文大寫2_ch.Checked = False
        中文小寫2_ch.Checked = True
        數字2_ch.Checked = False

        ITEM2_cb.Items.Clear()
        ITEM2_cb.Items.Add("")
        ITEM2_cb.Items.Add("一")
        ITEM2_cb.Items.Add("二")
        ITEM2_cb.Items.Add("三")
        ITEM2_cb.Items.Add("四")
        ITEM2_cb.Items.Add("五")
        ITEM2_cb.Items.Add("六")
        ITEM2_cb.Items.Add("七")
        ITEM2_cb.Items.Add("八")
        ITEM2_cb.Items.Add("九")
        ITEM2_cb.Items.Add("十")
        ITEM2_cb.Items.Add("十一")
        ITEM2_cb.Items.Add("十二")
        ITEM2_cb.Items.Add("十三")
        ITEM2_cb.Items.Add("十四")
        ITEM2_cb.Items.Add("十五")
        ITEM2_cb.Items.Add("十六")
        ITEM2_cb.Items.Add("十七")
        ITEM2_cb.Items.Add("十八")
        ITEM2_cb.Items.Add("十九")
        ITEM2_cb.Items.Add("二十")
    End Sub

    ''' <summary>
    ''' The digit list runs 1 to 30, not 20, and adds Integer items rather than strings.
    ''' </summary>
    Private Sub 數字2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 數字2_ch.Click
        中文大寫2_ch.Checked = False
        中文小寫2_ch.Checked = False
        數字2_ch.Checked = True

        ITEM2_cb.Items.Clear()
        ITEM2_cb.Items.Add("")
        For i As Integer = 1 To 30
            ITEM2_cb.Items.Add(i)
        Next i
    End Sub

    ''' <summary>
    ''' Choosing a total item copies its text into the description, clears the unit, and sets ITEM
    ''' to "*" unless the choice is blank.
    ''' </summary>
    Private Sub 合計項1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合計項1_cb.SelectedIndexChanged
        內容1_tb.Text = 合計項1_cb.Text
        ITEM2_cb.Text = ""
        單位1_tb.Text = ""


        If 合計項1_cb.Text <> "" Then
            ITEM2_cb.Text = "*"
        Else

        End If

    End Sub


    ''' <summary>
    ''' Hides 視窗2_pl after toggling 視窗3_pl.
    ''' </summary>
    Private Sub 明細表編輯_bt_Click(sender As Object, e As EventArgs) Handles 明細表編輯_bt.Click
        明細表編輯()
        視窗2_pl.Visible = False
    End Sub

    ''' <summary>
    ''' NUD_04 and NUD_05 set 目前選擇 to 讀取資料, while NUD_06 and 選擇1_lb set 寫入資料; each also shows the
    ''' value in 座標1_lb.
    ''' </summary>
    Private Sub NUD_04_Click(sender As Object, e As EventArgs) Handles NUD_04.Click
        目前選擇 = "讀取資料"
        座標1_lb.Text = 目前選擇
    End Sub

    Private Sub NUD_05_Click(sender As Object, e As EventArgs) Handles NUD_05.Click
        目前選擇 = "讀取資料"
        座標1_lb.Text = 目前選擇
    End Sub

    Private Sub NUD_06_Click(sender As Object, e As EventArgs) Handles NUD_06.Click
        目前選擇 = "寫入資料"
        座標1_lb.Text = 目前選擇
    End Sub

    Private Sub 選擇1_lb_Click(sender As Object, e As EventArgs) Handles 選擇1_lb.Click
        目前選擇 = "寫入資料"
        座標1_lb.Text = 目前選擇
    End Sub

    ''' <summary>
    ''' Writes the panel's ITEM, remarks, description and unit into the grid row whose index is in
    ''' 選擇項1_tb, then recalculates the grid.
    ''' </summary>
    Private Sub 文字資料輸入2_bt_Click(sender As Object, e As EventArgs) Handles 文字資料輸入2_bt.Click
        If 選擇項1_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先點選要輸入在明細表的哪一行!!")
            Else
                MsgBox("Silakan pilih di mana Anda ingin menulisnya di daftar terlebih dahulu!!")
            End If
            Exit Sub
        End If

        ' This local NUM1 hides the shared one, which stays unchanged; text that is not a number,
        ' or an index past the last row, throws.
        Dim NUM1 As Integer = CInt(選擇項1_tb.Text)
        報價明細表_dgv.Rows(NUM1).Cells("ITEM").Value = ITEM2_cb.Text
        報價明細表_dgv.Rows(NUM1).Cells("REMARKS").Value = 備註1_tb.Text
        報價明細表_dgv.Rows(NUM1).Cells("DESCRIPTION").Value = 內容1_tb.Text
        報價明細表_dgv.Rows(NUM1).Cells("UNIT").Value = 單位1_tb.Text
        報價明細表_dgv_自動計算()

    End Sub

    ''' <summary>
    ''' Each A button appends its digit to 數值4_tb, so pressing A1, A2, A3 in turn gives "123"; on an
    ''' empty box the digit becomes the whole text.
    ''' </summary>
    Private Sub A1_bt_Click(sender As Object, e As EventArgs) Handles A1_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 1
        Else
            數值4_tb.Text = 1
        End If
    End Sub

    Private Sub A2_bt_Click(sender As Object, e As EventArgs) Handles A2_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 2
        Else
            數值4_tb.Text = 2
        End If
    End Sub

    Private Sub A3_bt_Click(sender As Object, e As EventArgs) Handles A3_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 3
        Else
            數值4_tb.Text = 3
        End If
    End Sub

    Private Sub A4_bt_Click(sender As Object, e As EventArgs) Handles A4_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 4
        Else
            數值4_tb.Text = 4
        End If
    End Sub

    Private Sub A5_bt_Click(sender As Object, e As EventArgs) Handles A5_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 5
        Else
            數值4_tb.Text = 5
        End If
    End Sub

    Private Sub A6_bt_Click(sender As Object, e As EventArgs) Handles A6_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 6
        Else
            數值4_tb.Text = 6
        End If
    End Sub

    Private Sub A7_bt_Click(sender As Object, e As EventArgs) Handles A7_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 7
        Else
            數值4_tb.Text = 7
        End If
    End Sub

    Private Sub A8_bt_Click(sender As Object, e As EventArgs) Handles A8_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 8
        Else
            數值4_tb.Text = 8
        End If
    End Sub

    Private Sub A9_bt_Click(sender As Object, e As EventArgs) Handles A9_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 9
        Else
            數值4_tb.Text = 9
        End If
    End Sub


End Class
