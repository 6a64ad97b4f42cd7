' Handles the copy button on the quotation form. It first checks a new contract number typed in
' four parts, then either renames the current contract to that number or copies its coefficients,
' detail rows and summary rows under it. Values reach the SQL_ routines through 全域變數 fields (PA,
' PA1–PA39, BL–BL9), and query results come back through the shared reader dr, so each global must
' be set before the routine that uses it is called. Details are copied before summaries because a
' summary row points at a detail row by its 流水號, and the new serials exist only after the details
' are inserted and the detail grid is reloaded. For a revision, linked purchase, engineering and
' gallery records are renumbered, and control-table figures are carried over from the old number.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports HX_VALMELOR_ERP_SYS.SYS_Module
Imports HX_VALMELOR_ERP_SYS.SQL_Module
Imports HX_VALMELOR_ERP_SYS.SQL_業務系統管理
Imports HX_VALMELOR_ERP_SYS.SQL_請購系統管理
Imports HX_VALMELOR_ERP_SYS.SQL_工程系統管理
Imports HX_VALMELOR_ERP_SYS.SQL_生管系統管理
Imports HX_VALMELOR_ERP_SYS.SQL_圖庫系統管理

Partial Public Class 合約報價單
    Inherits Form

    ''' <summary>
    ''' At least one mode checkbox must be ticked. When more than one is ticked, 轉移 wins over the
    ''' other two. In the copy path 改版 is tested before 新建 for the renumbering step, but later steps
    ''' for each box can both run.
    ''' </summary>
    Private Sub 複製轉移_bt_Click(sender As Object, e As EventArgs) Handles 複製轉移_bt.Click

        ' The three boxes turn red so the user sees what is missing, and nothing else is checked
        ' until one is ticked.
        If 新建_ch.Checked = False And 改版_ch.Checked = False And 轉移_ch.Checked = False Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("請先選擇報價單複製的情況，才能往下運行!!")
            Else
                MsgBox("Silakan pilih kasus menyalin kutipan terlebih dahulu, lalu Anda bisa lari ke bawah!!")
            End If
            新建_ch.ForeColor = Color.Red
            改版_ch.ForeColor = Color.Red
            轉移_ch.ForeColor = Color.Red

            Exit Sub
        End If

        ' An empty serial stops here with its own message, before the combined completeness check
        ' below.
        If 合約編號3_n_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("請先填寫新合約的序號，才能往下運行!!")
            Else
                MsgBox("Silakan isi nomor seri kontrak baru sebelum berjalan!!")
            End If

            Exit Sub
        End If

        ' All four parts must be present. The per-part checks that follow collect problems into
        ' BL1 instead of exiting, so one click can show several messages.
        If 合約編號_n_cb.Text = "" Or 合約編號1_n_tb.Text = "" Or 合約編號2_n_tb.Text = "" Or 合約編號3_n_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("合約號不完整!!")
            Else
                MsgBox("Nomor kontrak tidak lengkap!!")
            End If
            Exit Sub
        End If

        Dim BL1 As Boolean = True

        If 合約編號_n_cb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有選擇我方公司!!")
            Else
                MsgBox("Silakan pilih perusahaan kami!!")
            End If
            BL1 = False
        End If
        If 合約編號1_n_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有甲方公司英文縮寫!!")
            Else
                MsgBox("Silakan masukkan singkatan dari perusahaan Pihak A!!")
            End If
            BL1 = False
        Else
            Dim UNI, i2 As Integer
            Dim MYBL1 As Boolean
            ' Each character of the Party A abbreviation must be an ASCII upper-case letter
            ' (65–90), lower-case letter (97–122) or digit (48–57). The nested flags try these
            ' ranges in turn. For example "AB3" passes, while "A-B" fails at the hyphen (45).
            For i2 = 0 To 合約編號1_n_tb.Text.Length - 1
                UNI = Asc(合約編號1_n_tb.Text.Chars(i2))
                MYBL1 = False
                If UNI < 65 Or UNI > 90 Then
                    MYBL1 = True
                End If
                If MYBL1 = True Then
                    If UNI < 97 Or UNI > 122 Then
                        MYBL1 = True
                    Else
                        MYBL1 = False
                    End If
                    If MYBL1 = True Then
                        If UNI < 48 Or UNI > 57 Then


                            If 全域變數.系統語言 = "繁體中文" Then
                                MsgBox("甲方公司簡稱需要英文或是數字，不可以是中文或其他符號!!")
                            Else
                                MsgBox("Singkatan dari perusahaan Pihak A harus dalam bahasa Inggris atau angka, bukan dalam bahasa Cina atau simbol lainnya!!")
                            End If
                            BL1 = False
                            ' Jumping past the loop reports only the first bad character, not one
                            ' message per character.
                            GoTo 1000
                        End If
                    End If
                End If
            Next
        End If
1000:
        If 合約編號2_n_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有立約日期!!")
            Else
                MsgBox("Tidak ada tanggal kontrak!!")
            End If
            BL1 = False
        End If
        Dim I1 As Integer
        ' Each date character must be a digit, and the total length must be 6 (YYMMDD). "240115"
        ' passes, "2401" fails on length at its first character, and "24A115" fails at the 'A'.
        ' Only character class and length are tested here.
        For i = 0 To 合約編號2_n_tb.Text.Length - 1
            I1 = Asc(合約編號2_n_tb.Text.Chars(i))
            If I1 < 48 Or I1 > 57 Then

                If 全域變數.系統語言 = "繁體中文" Then
                    MsgBox("立約日期只能是數字!!")
                Else
                    MsgBox("Tanggal perjanjian hanya bisa berupa angka!!")
                End If
                BL1 = False
                GoTo 1001
            Else
                If Len(合約編號2_n_tb.Text) <> 6 Then

                    If 全域變數.系統語言 = "繁體中文" Then
                        MsgBox("立約日期的格式為YYMMDD (年兩位，月兩位，日兩位)，數字規格不符!!")
                    Else
                        MsgBox("Format tanggal kontrak adalah YYMMDD (dua digit untuk tahun, dua digit untuk bulan, dan dua digit untuk hari), dan spesifikasi numerik tidak cocok!!")
                    End If
                    BL1 = False
                    ' The GoTo makes the length message appear once instead of once per digit.
                    GoTo 1001
                End If
            End If

        Next
1001:
        If 合約編號3_n_tb.Text = "" Then
            If 全域變數.系統語言 = "繁體中文" Then
                MsgBox("沒有合約序號!!")
            Else
                MsgBox("Tidak ada nomor kontrak!!")
            End If
            BL1 = False
        Else
            ' The serial must satisfy IsNumeric; a failure only clears BL1, so the earlier
            ' messages still stand.
            If IsNumeric(合約編號3_n_tb.Text) = False Then
                If 全域變數.系統語言 = "繁體中文" Then
                    MsgBox("序號只能是數字!!")
                Else
                    MsgBox("Nomor seri hanya bisa berupa angka!!")
                End If
                BL1 = False
            End If
        End If

        ' Every failed check has already shown its message, and nothing is written unless all
        ' parts passed.
        If BL1 = False Then
            Exit Sub
        End If

        ' Transfer mode renames the existing contract instead of copying rows. The full number
        ' joins the parts as company-abbreviation date-serial, e.g. X, ABC, 240115 and 3 give
        ' "X-ABC 240115-3". PA17 carries the current number from 合約編號_tb, and PA18–PA22 carry the
        ' new full number and its parts for SQL_合約編號修改.
        If 轉移_ch.Checked = True Then
            全域變數.PA = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
            SQL_合約查詢()
            ' A row read right after SQL_合約查詢 means the new number is already taken, so the rename
            ' is refused.
            If dr.Read Then
                If 全域變數.系統語言 = "繁體中文" Then
                    MsgBox("系統內已有相同單號，無法直接進行合約號轉移!!")
                Else
                    MsgBox("Nomor pesanan yang sama sudah ada di sistem, dan nomor kontrak tidak dapat ditransfer secara langsung!!")
                End If
            Else
                全域變數.PA17 = 合約編號_tb.Text
                全域變數.PA18 = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                全域變數.PA19 = 合約編號1_n_tb.Text
                全域變數.PA20 = 合約編號2_n_tb.Text
                全域變數.PA21 = 合約編號3_n_tb.Text
                全域變數.PA22 = 合約編號_n_cb.Text
                SQL_合約編號修改()
                視窗4_pl.Visible = False
                If 全域變數.系統語言 = "繁體中文" Then
                    MsgBox("合約複製與資料轉移完成!!")
                Else
                    MsgBox("Duplikasi kontrak dan transfer data selesai!!")
                End If
                ' The contract list is reloaded so the renamed number appears in it.
                Set_合約清單()
            End If

        Else

            全域變數.PA = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
            ' Copy path (新建 or 改版): the same existence test guards the new number before any row
            ' is written, and a taken number exits before the progress window opens.
            SQL_合約查詢()
            If dr.Read Then
                If 全域變數.系統語言 = "繁體中文" Then
                    MsgBox("系統內已有相同單號，無法用這個號碼生成新的合約!!")
                Else
                    MsgBox("Nomor pesanan yang sama sudah ada di sistem, dan nomor ini tidak dapat digunakan untuk membuat kontrak baru!!")
                End If
                Exit Sub
            Else
                資料數 = 報價總表_dgv.Rows.Count + 報價係數_dgv.Rows.Count + (報價明細表_dgv.Rows.Count * 2) + 報價總表_dgv.Rows.Count
                進度條視窗.Show()
                ' Before the mode-specific calls, PA1 is set to the new full number and PA to the
                ' current number from 合約編號_tb, with PA2–PA5 set to the new parts.
                Dim 合約 As String
                全域變數.PA1 = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                全域變數.PA = 合約編號_tb.Text
                全域變數.PA2 = 合約編號_n_cb.Text
                全域變數.PA3 = 合約編號1_n_tb.Text
                全域變數.PA4 = 合約編號2_n_tb.Text
                全域變數.PA5 = 合約編號3_n_tb.Text
                ' A revision sets BL1, calls SQL_合約停用, and then renumbers purchase-request,
                ' engineering and gallery records. A new contract only calls SQL_合約停用.
                If 改版_ch.Checked = True Then
                    全域變數.BL1 = True
                    SQL_合約停用()
                    SQL_請購單改合約號()
                    SQL_工程系統改合約號()
                    ' SQL_圖庫系統改合約號 runs once per row of 圖庫清單_dgv, with 圖片庫 set to that row's 資料庫
                    ' value.
                    For I = 0 To 圖庫清單_dgv.Rows.Count - 1
                        全域變數.圖片庫 = 圖庫清單_dgv.Rows(I).Cells("資料庫").Value.ToString
                        SQL_圖庫系統改合約號()
                    Next
                ElseIf 新建_ch.Checked = True Then
                    全域變數.BL1 = True
                    SQL_合約停用()
                End If
                ' ARG1, ARG2 and PA2 have a slot for every summary row, so every linked row fits.
                Dim ARG1(報價總表_dgv.Rows.Count), ARG2(報價總表_dgv.Rows.Count) As Integer
                ' COU1 counts the summary rows that carry a 明細連動 link. For the k-th link, ARG2(k)
                ' is the summary row index and ARG1(k) the matching detail row index.
                Dim COU1 As Integer
                Dim PA2(報價總表_dgv.Rows.Count) As String
                COU1 = 0
                合約 = 全域變數.PA1
                ' From here PA holds the new number (合約), so the coefficient and detail inserts
                ' below are made under it. 複製報價 stays True for the whole copy and goes back to
                ' False right after the save click.
                Dim 加 As String
                加 = 全域變數.PA
                全域變數.PA = 合約
                選擇項1_tb.Text = ""
                複製報價 = True
                ' This first pass records the links before anything is inserted, because the
                ' detail serials change once the details are copied. If summary row 4 points at
                ' the 流水號 of detail row 2, then ARG2(0)=4 and ARG1(0)=2. 計算顯示2 and 進度條1 advance
                ' the progress window at every row of each loop.
                For i = 0 To 報價總表_dgv.Rows.Count - 1
                    計算顯示2()
                    進度條1()
                    If 報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString <> "" Then
                        ARG2(COU1) = i
                        For i2 = 0 To 報價明細表_dgv.Rows.Count - 1
                            If 報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString = 報價明細表_dgv.Rows(i2).Cells("流水號").Value.ToString Then
                                ARG1(COU1) = i2
                                Exit For
                            End If
                        Next
                        COU1 += 1
                    End If
                Next
                ' Each coefficient row (項目, 係數, 單位) is inserted only when SQL_合約報價係數資料不重複 returns
                ' no row, so a coefficient already stored for the target is not added twice. 係數流水號
                ' runs before each insert.
                For i = 0 To 報價係數_dgv.Rows.Count - 1
                    計算顯示2()
                    進度條1()
                    全域變數.PA2 = 報價係數_dgv.Item("項目", i).Value.ToString
                    全域變數.PA3 = 報價係數_dgv.Item("係數", i).Value.ToString
                    全域變數.PA4 = 報價係數_dgv.Item("單位", i).Value.ToString
                    SQL_合約報價係數資料不重複()
                    If dr.Read = True Then
                    Else
                        係數流水號()
                        SQL_合約報價係數_新增()
                    End If
                Next
                ' The coefficient grid is reloaded from the database so it shows the target
                ' contract's coefficients.
                Set_合約報價係數()
                合約_lb.Text = "合約"
                ' Every detail row is copied field by field into PA2–PA16 and the flags BL–BL9
                ' (不計, D1–D8, 預設). The price and amount columns are chosen by the current currency
                ' suffix 幣別. BL1 is reused here for D1.
                For i = 0 To 報價明細表_dgv.Rows.Count - 1
                    計算顯示2()
                    進度條1()
                    全域變數.PA2 = 報價明細表_dgv.Rows(i).Cells("ITEM").Value.ToString
                    全域變數.PA3 = 報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString
                    全域變數.PA4 = 報價明細表_dgv.Rows(i).Cells("UNIT").Value.ToString
                    全域變數.PA5 = 報價明細表_dgv.Rows(i).Cells("QTY").Value.ToString
                    全域變數.PA6 = 報價明細表_dgv.Rows(i).Cells("UNIT PRICE" & 全域變數.幣別).Value.ToString
                    全域變數.PA7 = 報價明細表_dgv.Rows(i).Cells("AMOUNT" & 全域變數.幣別).Value.ToString
                    全域變數.PA8 = 報價明細表_dgv.Rows(i).Cells("REMARKS").Value.ToString
                    全域變數.PA10 = 報價明細表_dgv.Rows(i).Cells("實際數量").Value.ToString
                    全域變數.PA11 = 報價明細表_dgv.Rows(i).Cells("工資成本單價").Value.ToString
                    全域變數.PA12 = 報價明細表_dgv.Rows(i).Cells("工資報價單價").Value.ToString
                    全域變數.PA13 = 報價明細表_dgv.Rows(i).Cells("材料成本單價").Value.ToString
                    全域變數.PA14 = 報價明細表_dgv.Rows(i).Cells("材料報價單價").Value.ToString
                    全域變數.PA15 = 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString
                    全域變數.PA16 = 報價明細表_dgv.Rows(i).Cells("材料係數").Value.ToString
                    全域變數.BL = 報價明細表_dgv.Rows(i).Cells("不計").Value
                    全域變數.BL1 = 報價明細表_dgv.Rows(i).Cells("D1").Value
                    全域變數.BL2 = 報價明細表_dgv.Rows(i).Cells("D2").Value
                    全域變數.BL3 = 報價明細表_dgv.Rows(i).Cells("D3").Value
                    全域變數.BL4 = 報價明細表_dgv.Rows(i).Cells("D4").Value
                    全域變數.BL5 = 報價明細表_dgv.Rows(i).Cells("D5").Value
                    全域變數.BL6 = 報價明細表_dgv.Rows(i).Cells("D6").Value
                    全域變數.BL7 = 報價明細表_dgv.Rows(i).Cells("D7").Value
                    全域變數.BL8 = 報價明細表_dgv.Rows(i).Cells("D8").Value
                    全域變數.BL9 = 報價明細表_dgv.Rows(i).Cells("預設").Value
                    明細表新增資料()
                Next
                合約編號_tb.Text = 合約
                ' With 合約編號_tb now holding the new number, the reload fills the grid with the
                ' freshly inserted rows and their new 流水號 values.
                Set_合約報價明細表()
                ' Each link's new serial is read from the reloaded grid at the same row index as
                ' the original detail row. This depends on the reloaded rows keeping the original
                ' order: ARG1(0)=2 takes whatever 流水號 now sits at row 2.
                For i = 0 To COU1 - 1
                    For i2 = 0 To 報價明細表_dgv.Rows.Count - 1
                        If i2 = ARG1(i) Then
                            PA2(i) = 報價明細表_dgv.Rows(i2).Cells("流水號").Value.ToString
                            Exit For
                        End If
                    Next
                Next

                ' Each summary row is copied under the new number, with its link rewritten to the
                ' new detail serial where one was recorded.
                For i = 0 To 報價總表_dgv.Rows.Count - 1
                    計算顯示2()
                    進度條1()
                    全域變數.PA = 合約編號_tb.Text
                    全域變數.PA2 = 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString
                    全域變數.PA3 = 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString
                    全域變數.PA4 = 報價總表_dgv.Rows(i).Cells("UNIT").Value.ToString
                    全域變數.PA5 = 報價總表_dgv.Rows(i).Cells("QTY").Value.ToString
                    全域變數.PA6 = 報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 全域變數.幣別).Value.ToString
                    全域變數.PA7 = 報價總表_dgv.Rows(i).Cells("AMOUNT" & 全域變數.幣別).Value.ToString
                    全域變數.PA8 = 報價總表_dgv.Rows(i).Cells("REMARKS").Value.ToString
                    全域變數.PA10 = ""
                    ' If this row is the ARG2 entry of some link, its 明細連動 cell and PA10 get the
                    ' new detail serial. Otherwise PA10 stays empty and the copied row has no
                    ' link.
                    For i2 = 0 To COU1 - 1
                        If ARG2(i2) = i Then
                            報價總表_dgv.Rows(i).Cells("明細連動").Value = PA2(i2)
                            全域變數.PA10 = PA2(i2)
                            Exit For
                        Else
                            全域變數.PA10 = ""
                        End If
                    Next
                    合約報價總表_最後一筆資料()
                    ' The sort key is the last stored 排序 plus one, zero-padded to three digits.
                    ' "007" becomes 8 and then "008", "042" becomes "043", and "099" becomes
                    ' "100". With no stored row it starts from "000" and yields "001".
                    SQL_合約報價總表_最後一筆排序()
                    If dr.Read = True Then
                        全域變數.PA1 = dr("排序")
                    Else
                        全域變數.PA1 = "000"
                    End If
                    conn.Close()
                    NUM1 = Double.Parse(全域變數.PA1) + 1
                    ' Values of 100 or more are written unpadded, so 1000 stays "1000".
                    If NUM1 < 10 Then
                        全域變數.PA1 = "00" & NUM1
                    ElseIf NUM1 > 9 And NUM1 < 100 Then
                        全域變數.PA1 = "0" & NUM1
                    ElseIf NUM1 > 99 Then
                        全域變數.PA1 = CStr(NUM1)
                    End If
                    SQL_合約報價總表_新增資料()
                Next
                ' Once all summaries are stored, the grid is reloaded and recalculated. The new
                ' parts are copied into the main number fields, and the save handler is triggered
                ' with PerformClick while 複製報價 is still True.
                Set_合約報價總表()
                報價總表_dgv_自動計算()
                合約_dgv.Enabled = False
                合約編號2_tb.Enabled = True
                合約編號3_tb.Enabled = True
                ' 預設資料1 runs only for a new contract. If both 新建 and 改版 are ticked, the revision
                ' step below runs as well.
                If 新建_ch.Checked = True Then
                    預設資料1()
                End If
                合約編號_cb.Text = 合約編號_n_cb.Text
                合約編號1_tb.Text = 合約編號1_n_tb.Text
                合約編號2_tb.Text = 合約編號2_n_tb.Text
                合約編號3_tb.Text = 合約編號3_n_tb.Text
                存檔_tb.PerformClick()
                複製報價 = False
                ' For a revision, the control-table row of the old number is read. The old number
                ' is built from the _o_ fields in the same format as the new one, and its values
                ' are then applied to the new number by SQL_合約控制表_改版修正.
                If 改版_ch.Checked = True Then
                    全域變數.PA = 合約編號_o_cb.Text & "-" & 合約編號1_o_tb.Text & " " & 合約編號2_o_tb.Text & "-" & 合約編號3_o_tb.Text
                    SQL_合約控制表讀取()
                    If dr.Read = True Then
                        全域變數.PA1 = dr("報價說明").ToString
                        全域變數.PA11 = dr("驗收開始日期").ToString
                        全域變數.PA12 = dr("驗收完成日期").ToString
                        全域變數.PA14 = dr("驗收備註").ToString
                        全域變數.PA16 = dr("保固地址").ToString
                        全域變數.PA18 = dr("結案備註").ToString
                        全域變數.PA19 = dr("工程主管").ToString
                        全域變數.PA20 = dr("工地驗收備註").ToString
                        全域變數.PA32 = dr("簽回檔圖庫").ToString
                        ' A blank amount is sent as "0", so the update receives a numeric string.
                        ' The same rule covers every amount, ratio and warranty field below.
                        If dr("追加減").ToString = "" Then
                            全域變數.PA2 = "0"
                        Else
                            全域變數.PA2 = dr("追加減").ToString
                        End If
                        If dr("結算金額").ToString = "" Then
                            全域變數.PA3 = "0"
                        Else
                            全域變數.PA3 = dr("結算金額").ToString
                        End If
                        If dr("已請款").ToString = "" Then
                            全域變數.PA4 = "0"
                        Else
                            全域變數.PA4 = dr("已請款").ToString
                        End If
                        If dr("剩餘款").ToString = "" Then
                            全域變數.PA5 = "0"
                        Else
                            全域變數.PA5 = dr("剩餘款").ToString
                        End If
                        If dr("預付款").ToString = "" Then
                            全域變數.PA6 = "0"
                        Else
                            全域變數.PA6 = dr("預付款").ToString
                        End If
                        If dr("到貨款").ToString = "" Then
                            全域變數.PA7 = "0"
                        Else
                            全域變數.PA7 = dr("到貨款").ToString
                        End If
                        If dr("施工款").ToString = "" Then
                            全域變數.PA8 = "0"
                        Else
                            全域變數.PA8 = dr("施工款").ToString
                        End If
                        If dr("驗收款").ToString = "" Then
                            全域變數.PA9 = "0"
                        Else
                            全域變數.PA9 = dr("驗收款").ToString
                        End If
                        If dr("保留款").ToString = "" Then
                            全域變數.PA10 = "0"
                        Else
                            全域變數.PA10 = dr("保留款").ToString
                        End If
                        '[報價說明], [驗收開始日期], [驗收完成日期], [驗收備註], [保固地址], [結案備註], [工程主管], [工地驗收備註]

                        '[追加減], [結算金額], [已請款], [剩餘款], [預付款], [到貨款], [施工款], [驗收款], [保留款]

                        '[保固期限]
                        If dr("保固期限").ToString = "" Then
                            全域變數.PA15 = "0"
                        Else
                            全域變數.PA15 = dr("保固期限").ToString
                        End If

                        '[預估工資成本]+[預估工資報價]+[工資利潤比]+[預估材料成本]+[預估材料報價]+[材料利潤比]+[總成本]+[總報價]+[利潤比1]+[利潤比2]+[預估利潤]
                        If dr("預估工資成本").ToString = "" Then
                            全域變數.PA21 = "0"
                        Else
                            全域變數.PA21 = dr("預估工資成本").ToString
                        End If
                        If dr("預估工資報價").ToString = "" Then
                            全域變數.PA22 = "0"
                        Else
                            全域變數.PA22 = dr("預估工資報價").ToString
                        End If
                        If dr("工資利潤比").ToString = "" Then
                            全域變數.PA23 = "0"
                        Else
                            全域變數.PA23 = dr("工資利潤比").ToString
                        End If
                        If dr("預估材料成本").ToString = "" Then
                            全域變數.PA24 = "0"
                        Else
                            全域變數.PA24 = dr("預估材料成本").ToString
                        End If
                        If dr("預估材料報價").ToString = "" Then
                            全域變數.PA25 = "0"
                        Else
                            全域變數.PA25 = dr("預估材料報價").ToString
                        End If
                        If dr("材料利潤比").ToString = "" Then
                            全域變數.PA26 = "0"
                        Else
                            全域變數.PA26 = dr("材料利潤比").ToString
                        End If
                        If dr("總成本").ToString = "" Then
                            全域變數.PA27 = "0"
                        Else
                            全域變數.PA27 = dr("總成本").ToString
                        End If
                        If dr("總報價").ToString = "" Then
                            全域變數.PA28 = "0"
                        Else
                            全域變數.PA28 = dr("總報價").ToString
                        End If
                        If dr("利潤比1").ToString = "" Then
                            全域變數.PA29 = "0"
                        Else
                            全域變數.PA29 = dr("利潤比1").ToString
                        End If
                        If dr("利潤比2").ToString = "" Then
                            全域變數.PA30 = "0"
                        Else
                            全域變數.PA30 = dr("利潤比2").ToString
                        End If
                        If dr("預估利潤").ToString = "" Then
                            全域變數.PA31 = "0"
                        Else
                            全域變數.PA31 = dr("預估利潤").ToString
                        End If

                        '[驗收結果]+[合約停止]+[報價簽回]+[合約簽回]+[請款簽回]+[驗收簽回]+[保固簽回]+[報價放行]+[其他文件]
                        If IsDBNull(dr("驗收結果")) Then
                            全域變數.PA13 = "False"
                        Else
                            全域變數.PA13 = dr("驗收結果")
                        End If
                        ' As with 驗收結果 above, a null flag becomes the string "False", and any
                        ' other stored value is assigned as it is.
                        If IsDBNull(dr("合約停止")) Then
                            全域變數.PA17 = "False"
                        Else
                            全域變數.PA17 = dr("合約停止")
                        End If
                        If IsDBNull(dr("報價簽回")) Then
                            全域變數.PA33 = "False"
                        Else
                            全域變數.PA33 = dr("報價簽回")
                        End If
                        If IsDBNull(dr("合約簽回")) Then
                            全域變數.PA34 = "False"
                        Else
                            全域變數.PA34 = dr("合約簽回")
                        End If
                        If IsDBNull(dr("請款簽回")) Then
                            全域變數.PA35 = "False"
                        Else
                            全域變數.PA35 = dr("請款簽回")
                        End If
                        If IsDBNull(dr("驗收簽回")) Then
                            全域變數.PA36 = "False"
                        Else
                            全域變數.PA36 = dr("驗收簽回")
                        End If
                        If IsDBNull(dr("保固簽回")) Then
                            全域變數.PA37 = "False"
                        Else
                            全域變數.PA37 = dr("保固簽回")
                        End If
                        If IsDBNull(dr("報價放行")) Then
                            全域變數.PA38 = "False"
                        Else
                            全域變數.PA38 = dr("報價放行")
                        End If
                        If IsDBNull(dr("其他文件")) Then
                            全域變數.PA39 = "False"
                        Else
                            全域變數.PA39 = dr("其他文件")
                        End If
                    End If
                    全域變數.PA = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                    ' PA is switched from the old number used for the read to the new number just
                    ' before the update.
                    SQL_合約控制表_改版修正()
                End If
                全域變數.PA = ""
                視窗4_pl.Visible = False
                計算顯示3()
                ' By this point PA is cleared, the copy panel is hidden and 計算顯示3 has run, so the
                ' message follows the finished form state.
                If 全域變數.系統語言 = "繁體中文" Then
                    MsgBox("合約複製與資料轉移完成!!")
                Else
                    MsgBox("Duplikasi kontrak dan transfer data selesai!!")
                End If
                ' The contract list is reloaded last so it includes the newly created contract.
                Set_合約清單()
            End If
        End If
    End Sub
End Class
