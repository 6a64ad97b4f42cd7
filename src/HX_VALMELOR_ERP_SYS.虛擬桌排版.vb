Imports System.Net.Mail
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Drawing.Printing
Imports DotNetBarcode
Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

#Region "虛擬桌 自動排版公式"

    ''' <summary>
    ''' Lays out every visible function entry inside 虛擬桌_pl as a grid filled column by column: down
    ''' one column until it holds hight_count entries, then on to the next column. All entries get
    ''' the same size, and the order of the If blocks below is the order on screen. Hidden entries
    ''' are skipped and take no slot, so the grid closes up around them. Only the panel size and
    ''' each entry's Visible state at call time affect the result.
    ''' </summary>
    Private Sub HXGPSERPSYS_Siz()

        ' Row pitch: each next row starts this many pixels lower, and the panel height divided by
        ' this gives the rows per column.
        Dim pl_H As Integer = 29 '子選項高
        ' Passed as the second part of each entry's Size, which is the height. Every entry is
        ' therefore 30 high while rows step by pl_H (29), so each entry reaches one pixel into the
        ' row below it.
        Dim pl_w As Integer = 30 '子選項寬
        ' Also used as the column pitch, so entries in neighbouring columns touch with no gap
        ' between them.
        Dim auto_pl_width As Integer '自動化的子選項寬

        ' Only this exact string gets the narrow column. Every other value of 系統語言 falls to the
        ' Else branch.
        If 系統語言 = "繁體中文" Then

            ' With 200, columns start at X = 0, 200, 400, 600 and so on, one multiple of 200 per
            ' column.
            auto_pl_width = 200

        Else
            ' The wider column means fewer columns across the same panel. A 1000 px panel holds
            ' two full columns at 370 (the third would end at 1110) against five at 200.
            auto_pl_width = 370


        End If



        ' The panel size is read once, here. If the panel is resized later, the grid keeps these
        ' numbers until this method runs again.
        Dim auto_width As Integer = 虛擬桌_pl.Size.Width
        ' Only the height decides how many rows a column holds. The width feeds nothing but
        ' width_count below, so a wider panel never changes where any entry lands.
        Dim auto_hei As Integer = 虛擬桌_pl.Size.Height

        ' / divides as Double, and the assignment to Integer rounds to the nearest whole number,
        ' with halves going to the even one, instead of dropping the fraction. A 1000 px panel
        ' gives 1000 / 370 = 2.70, stored as 3, and 1000 / 200 = 5. A 500 px panel gives 2.5,
        ' stored as 2, and a 700 px panel gives 3.5, stored as 4.
        Dim width_count As Integer = auto_width / auto_pl_width

        ' Number of entries per column. In VB, \ is integer division and drops any fraction, so
        ' only whole rows are counted. A 300 px panel gives 300 \ 29 = 10 rows, and a 310 px
        ' panel also gives 10 rows, the last starting at 261.
        Dim hight_count As Integer


        ' Both branches leave hight_count equal to auto_hei \ pl_H, because the Else branch adds
        ' 0. Rows per column therefore don't depend on the language; only auto_pl_width does.
        If 系統語言 = "繁體中文" Then

            ' A panel under 29 px high gives 0. The wrap test after each placed entry then always
            ' passes, so from the third visible entry on, each entry starts its own column at row
            ' 0 and the entries line up in a single row.
            hight_count = auto_hei \ pl_H
        Else


            hight_count = auto_hei \ pl_H + 0

        End If


        ' Slots the panel size allows. A 1000 × 300 panel gives 5 columns × 10 rows = 50 in the
        ' narrow case, or 3 × 10 = 30 with 370 px columns.
        Dim pl_page_count = width_count * hight_count


        ' Dim without an initialiser sets all three to 0 on every call, so each call restarts the
        ' layout at the top-left and keeps nothing from an earlier call. next_x is the column and
        ' next_y the row of the slot the next entry takes. next_page counts the entries placed so
        ' far, and only whether it is 0 is ever tested.
        Dim next_x, next_y, next_page As Integer

        ' Every block below follows this same pattern. Visible is the WinForms property, which
        ' reads False when the control or any of its parents is hidden. If this runs while the
        ' panel or the form is not shown, every block is skipped and no entry is moved or resized.
        ' A copied block must name its own panel in all four places, or it moves a different
        ' entry.
        If 個人帳號管理_p.Visible = True Then ' 個人帳號管理
            個人帳號管理_p.Size = New Point(auto_pl_width, pl_w)

            ' True only for the first visible entry in block order, and whichever entry that is
            ' goes to the top-left corner.
            If next_page = 0 Then
                個人帳號管理_p.Location = New Point(0, 0)
                ' Already 0 on this path, because next_page stays 0 only until the first entry is
                ' placed, and no wrap can happen before that.
                next_x = 0
                ' The first entry holds row 0, so the next free slot is row 1 of column 0. This
                ' path skips the wrap check, so when hight_count is 1 or less the second entry
                ' still lands at row 1 (y = 29). Only after that does the next entry move to a new
                ' column.
                next_y = 1
                ' Sends every later block down the Else path. A block that left this out as the
                ' first visible entry would let the next visible entry take (0, 0) too, on top of
                ' this one.
                next_page = next_page + 1


            Else

                個人帳號管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                ' Moves to the next row after placing. Without it, the next entry would be put in
                ' the same slot.
                next_y = next_y + 1
                ' Once the first entry is placed, next_page is at least 1, so this increment never
                ' changes which path a later block takes.
                next_page = next_page + 1


                ' Checked after placing, so on this path next_y is always below hight_count when
                ' an entry is positioned. With hight_count = 10 and 200 px columns, entries 1 to
                ' 10 go to y = 0, 29, ..., 261 in column 0. After the tenth, next_y reaches 10 and
                ' wraps, so entry 11 goes to (200, 0).
                If next_y >= hight_count Then

                    ' next_x has no upper limit, so once the columns run past the panel width,
                    ' further entries still get an X beyond it. In a 1000 px wide panel with 370
                    ' px columns, the third column starts at 740 and ends at 1110.
                    next_x = next_x + 1
                    ' The next column starts again at the top row.
                    next_y = 0

                End If

            End If

        End If

        ' Goes straight after 個人帳號管理_p when that entry is visible. Otherwise this entry takes the
        ' top-left slot itself, and the same holds for every later block.
        If 文件伺服器_p.Visible = True Then ' 文件伺服器
            文件伺服器_p.Size = New Point(auto_pl_width, pl_w)

            ' Taken only when 個人帳號管理_p is hidden. Otherwise the Else path places this entry as
            ' entry 2 at (0, 29). In general, with hight_count of 2 or more, the Nth visible entry
            ' lands at column (N - 1) \ hight_count and row (N - 1) Mod hight_count. The per-block
            ' examples below take hight_count = 10 and every entry visible.
            If next_page = 0 Then
                文件伺服器_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                文件伺服器_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 3 when all are visible: column 0, row 2, Location (0, 58) at either column width.
        If 系統使用說明_p.Visible = True Then ' 系統使用說明
            系統使用說明_p.Size = New Point(auto_pl_width, pl_w)

            ' Taken only when both entries above are hidden. Each later block's matching test is
            ' taken only when every entry above it is hidden.
            If next_page = 0 Then
                系統使用說明_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統使用說明_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 4: column 0, row 3, so Location (0, 87) whatever the language.
        If 單次授權功能_p.Visible = True Then ' 單次授權功能
            單次授權功能_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                單次授權功能_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                單次授權功能_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 5: column 0, row 4, Location (0, 116).
        If 會議記錄_p.Visible = True Then ' 會議記錄
            會議記錄_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                會議記錄_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                會議記錄_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 6: column 0, row 5, Location (0, 145).
        If 安培容量計算表_p.Visible = True Then ' 安培容量計算表
            安培容量計算表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                安培容量計算表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                安培容量計算表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 7: column 0, row 6, Location (0, 174).
        If 部門聯絡函一覽表_p.Visible = True Then ' 部門聯絡函一覽表
            部門聯絡函一覽表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                部門聯絡函一覽表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                部門聯絡函一覽表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 8: column 0, row 7, Location (0, 203).
        If 部門聯絡函申請_p.Visible = True Then ' 部門聯絡函申請
            部門聯絡函申請_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                部門聯絡函申請_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                部門聯絡函申請_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 9: column 0, row 8, Location (0, 232).
        If 聯絡函部門主管審核_p.Visible = True Then ' 聯絡函部門主管審核
            聯絡函部門主管審核_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                聯絡函部門主管審核_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                聯絡函部門主管審核_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 10: the last row of column 0, row 9, Location (0, 261). Its bottom edge reaches
        ' 291 because each entry is 30 high.
        If 聯絡函最高主管核准_p.Visible = True Then ' 聯絡函最高主管核准
            聯絡函最高主管核准_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                聯絡函最高主管核准_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                聯絡函最高主管核准_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 10, next_y has just become 10, so column 0 closes here and 合約執行進度_p,
                ' when visible, opens column 1.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 11, the first of column 1: Location (200, 0) with 200 px columns or (370, 0) with
        ' 370 px columns.
        If 合約執行進度_p.Visible = True Then ' 合約執行進度
            合約執行進度_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約執行進度_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約執行進度_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 12: column 1, row 1, Location (200, 29) or (370, 29).
        If 合約利潤預估表_p.Visible = True Then ' 合約利潤預估表
            合約利潤預估表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約利潤預估表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約利潤預估表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 13: column 1, row 2, Location (200, 58) or (370, 58).
        If 合約報價單_p.Visible = True Then ' 合約報價單
            合約報價單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約報價單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約報價單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 14: column 1, row 3, Location (200, 87) or (370, 87).
        If 合約報價單審核_p.Visible = True Then ' 合約報價單審核
            合約報價單審核_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約報價單審核_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約報價單審核_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 15: column 1, row 4, Location (200, 116) or (370, 116).
        If 合約本文_p.Visible = True Then ' 合約本文
            合約本文_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約本文_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約本文_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 16: column 1, row 5, Location (200, 145) or (370, 145). With hight_count = 15
        ' instead (a panel 435 to 463 px high), this same entry would open column 1 at row 0.
        If 附錄合約_p.Visible = True Then ' 附錄合約
            附錄合約_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                附錄合約_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                附錄合約_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 17: column 1, row 6, Location (200, 174) or (370, 174).
        If 合約請款單_p.Visible = True Then ' 合約請款單
            合約請款單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約請款單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約請款單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 18: column 1, row 7, Location (200, 203) or (370, 203).
        If 合約請款控制表_p.Visible = True Then ' 合約請款控制表
            合約請款控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約請款控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約請款控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 19: column 1, row 8, Location (200, 232) or (370, 232).
        If 合約驗收單_p.Visible = True Then ' 合約驗收單
            合約驗收單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約驗收單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約驗收單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 20: column 1, row 9, Location (200, 261) or (370, 261).
        If 合約驗收控制表_p.Visible = True Then ' 合約驗收控制表
            合約驗收控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約驗收控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約驗收控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 20, next_y reaches 10 here, closing column 1. 合約保固書_p, if visible,
                ' opens column 2 at X = 400 or 740.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 21, the first of column 2: Location (400, 0) or (740, 0).
        If 合約保固書_p.Visible = True Then ' 合約保固書
            合約保固書_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約保固書_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約保固書_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 22: column 2, row 1, Location (400, 29) or (740, 29).
        If 合約文件簽回存檔_p.Visible = True Then ' 合約文件簽回存檔
            合約文件簽回存檔_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約文件簽回存檔_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約文件簽回存檔_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 23: column 2, row 2, Location (400, 58) or (740, 58).
        If 合約文件簽核控制表_p.Visible = True Then ' 合約文件簽核控制表
            合約文件簽核控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約文件簽核控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約文件簽核控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 24: column 2, row 3, Location (400, 87) or (740, 87).
        If 合約結案控制表_p.Visible = True Then ' 合約結案控制表
            合約結案控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約結案控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約結案控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 25: column 2, row 4, Location (400, 116) or (740, 116).
        If 合約工程圖庫管理_p.Visible = True Then ' 合約工程圖庫管理
            合約工程圖庫管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約工程圖庫管理_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約工程圖庫管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 26: column 2, row 5, Location (400, 145) or (740, 145).
        If 工程項目BOM表_p.Visible = True Then ' 工程項目BOM表
            工程項目BOM表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程項目BOM表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程項目BOM表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 27: column 2, row 6, Location (400, 174) or (740, 174).
        If 工程分區控制表_p.Visible = True Then ' 工程分區控制表
            工程分區控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程分區控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程分區控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then
                    next_x = next_x + 1
                    next_y = 0
                End If

            End If

        End If

        ' Entry 28: column 2, row 7, Location (400, 203) or (740, 203).
        If 客戶資料表_p.Visible = True Then ' 客戶資料表
            客戶資料表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                客戶資料表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                客戶資料表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 29: column 2, row 8, Location (400, 232) or (740, 232).
        If 請購單申請_p.Visible = True Then ' 請購單申請
            請購單申請_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                請購單申請_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                請購單申請_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 30: column 2, row 9, Location (400, 261) or (740, 261).
        If 請購單核準_p.Visible = True Then ' 請購單核準
            請購單核準_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                請購單核準_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                請購單核準_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 30, next_y reaches 10 here and column 2 closes. The next visible entry
                ' starts column 3.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 31, the first of column 3: Location (600, 0), or (1110, 0) with 370 px columns.
        ' 1110 is exactly where the third 370 px column ends, so in a 1000 px panel this entry
        ' starts past the panel width.
        If 請購一覽表_p.Visible = True Then ' 請購一覽表
            請購一覽表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                請購一覽表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                請購一覽表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 32: column 3, row 1, Location (600, 29) or (1110, 29).
        If 採購單詢價_p.Visible = True Then ' 採購單詢價
            採購單詢價_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                採購單詢價_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                採購單詢價_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 33: column 3, row 2, Location (600, 58) or (1110, 58).
        If 採購單編輯_p.Visible = True Then ' 採購單編輯
            採購單編輯_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                採購單編輯_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                採購單編輯_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 34: column 3, row 3, Location (600, 87) or (1110, 87).
        If 採購單一級核准_p.Visible = True Then ' 採購單一級核准
            採購單一級核准_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                採購單一級核准_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                採購單一級核准_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 35: column 3, row 4, Location (600, 116) or (1110, 116).
        If 採購單二級核准_p.Visible = True Then ' 採購單二級核准
            採購單二級核准_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                採購單二級核准_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                採購單二級核准_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 36: column 3, row 5, Location (600, 145) or (1110, 145).
        If 採購單一覽表_p.Visible = True Then ' 採購單一覽表
            採購單一覽表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                採購單一覽表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                採購單一覽表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 37: column 3, row 6, Location (600, 174) or (1110, 174).
        If 入庫驗收單_p.Visible = True Then ' 入庫驗收單
            入庫驗收單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                入庫驗收單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                入庫驗收單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 38: column 3, row 7, Location (600, 203) or (1110, 203).
        If 採購驗收對帳表_p.Visible = True Then ' 採購驗收對帳表
            採購驗收對帳表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                採購驗收對帳表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                採購驗收對帳表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 39: column 3, row 8, Location (600, 232) or (1110, 232).
        If 供應商管理_p.Visible = True Then ' 供應商管理
            供應商管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                供應商管理_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                供應商管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 40: column 3, row 9, Location (600, 261) or (1110, 261).
        If 供應商商品單價設定_p.Visible = True Then ' 供應商商品單價設定
            供應商商品單價設定_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                供應商商品單價設定_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                供應商商品單價設定_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 40, next_y reaches 10 here and column 3 closes. The next visible entry
                ' goes to column 4.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 41, the first of column 4: Location (800, 0) or (1480, 0).
        If 物料採購統計表_p.Visible = True Then ' 物料採購統計表
            物料採購統計表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                物料採購統計表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                物料採購統計表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 42: column 4, row 1, Location (800, 29) or (1480, 29).
        If 樣品請購單申請_p.Visible = True Then ' 樣品請購單申請
            樣品請購單申請_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品請購單申請_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品請購單申請_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 43: column 4, row 2, Location (800, 58) or (1480, 58).
        If 樣品請購單核准_p.Visible = True Then ' 樣品請購單核准
            樣品請購單核准_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品請購單核准_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品請購單核准_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 44: column 4, row 3, Location (800, 87) or (1480, 87). 樣品採購單一覽表_p further down is
        ' a different control and takes its own slot.
        If 樣品請購單一覽表_p.Visible = True Then ' 樣品請購單一覽表
            樣品請購單一覽表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品請購單一覽表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品請購單一覽表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 45: column 4, row 4, Location (800, 116) or (1480, 116).
        If 樣品採購單生成_p.Visible = True Then ' 樣品採購單生成
            樣品採購單生成_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品採購單生成_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品採購單生成_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 46: column 4, row 5, Location (800, 145) or (1480, 145).
        If 樣品採購單一級核准_p.Visible = True Then ' 樣品採購單一級核准
            樣品採購單一級核准_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品採購單一級核准_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品採購單一級核准_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 47: column 4, row 6, Location (800, 174) or (1480, 174).
        If 樣品採購單二級核准_p.Visible = True Then ' 樣品採購單二級核准
            樣品採購單二級核准_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品採購單二級核准_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品採購單二級核准_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 48: column 4, row 7, Location (800, 203) or (1480, 203).
        If 樣品採購單一覽表_p.Visible = True Then ' 樣品採購單一覽表
            樣品採購單一覽表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品採購單一覽表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品採購單一覽表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 49: column 4, row 8, Location (800, 232) or (1480, 232).
        If 樣品來料驗收單_p.Visible = True Then ' 樣品來料驗收單
            樣品來料驗收單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品來料驗收單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品來料驗收單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 50: column 4, row 9, Location (800, 261) or (1480, 261).
        If 樣品採購驗收對帳表_p.Visible = True Then ' 樣品採購驗收對帳表
            樣品採購驗收對帳表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                樣品採購驗收對帳表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                樣品採購驗收對帳表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 50, next_y reaches 10 here and column 4 closes. In a 1000 px panel
                ' with 200 px columns this was the last column ending within the width.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 51, the first of column 5: Location (1000, 0) or (1850, 0). At 200 px columns its
        ' left edge sits at X = 1000, the full width of a 1000 px panel.
        If 工程材料表_p.Visible = True Then ' 工程材料表
            工程材料表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程材料表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程材料表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If


        ' Entry 52: column 5, row 1, Location (1000, 29) or (1850, 29). 合約驗收單1_p is a separate
        ' control from 合約驗收單_p, and each gets its own slot when both are visible.
        If 合約驗收單1_p.Visible = True Then ' 合約驗收單1
            合約驗收單1_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約驗收單1_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約驗收單1_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 53: column 5, row 2, Location (1000, 58) or (1850, 58). Separate from 合約驗收控制表_p
        ' above.
        If 合約驗收控制表1_p.Visible = True Then ' 合約驗收控制表1
            合約驗收控制表1_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約驗收控制表1_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約驗收控制表1_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 54: column 5, row 3, Location (1000, 87) or (1850, 87). Separate from 合約結案控制表_p
        ' above.
        If 合約結案控制表1_p.Visible = True Then ' 合約結案控制表1
            合約結案控制表1_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                合約結案控制表1_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                合約結案控制表1_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 55: column 5, row 4, Location (1000, 116) or (1850, 116).
        If 工程進度表_p.Visible = True Then ' 工程進度表
            工程進度表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程進度表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程進度表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 56: column 5, row 5, Location (1000, 145) or (1850, 145).
        If 派工人數紀錄表_p.Visible = True Then ' 派工人數紀錄表
            派工人數紀錄表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                派工人數紀錄表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                派工人數紀錄表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 57: column 5, row 6, Location (1000, 174) or (1850, 174).
        If 工程日報表編輯_p.Visible = True Then ' 工程日報表編輯
            工程日報表編輯_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程日報表編輯_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程日報表編輯_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 58: column 5, row 7, Location (1000, 203) or (1850, 203).
        If 工程客變單_p.Visible = True Then ' 工程客變單
            工程客變單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程客變單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程客變單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 59: column 5, row 8, Location (1000, 232) or (1850, 232).
        If 工程維修單_p.Visible = True Then ' 工程維修單
            工程維修單_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程維修單_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程維修單_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 60: column 5, row 9, Location (1000, 261) or (1850, 261). Separate from 工程分區控制表_p
        ' above.
        If 工程分區控制表1_p.Visible = True Then ' 工程分區控制表1
            工程分區控制表1_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                工程分區控制表1_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                工程分區控制表1_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 60, next_y reaches 10 here and column 5 closes.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 61, the first of column 6: Location (1200, 0) or (2220, 0).
        If 倉儲控制表_p.Visible = True Then ' 倉儲控制表
            倉儲控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 62: column 6, row 1, Location (1200, 29) or (2220, 29).
        If 倉儲入庫驗收_p.Visible = True Then ' 倉儲入庫驗收
            倉儲入庫驗收_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲入庫驗收_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲入庫驗收_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 63: column 6, row 2, Location (1200, 58) or (2220, 58).
        If 物料轉倉申請_p.Visible = True Then ' 物料轉倉申請
            物料轉倉申請_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                物料轉倉申請_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                物料轉倉申請_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 64: column 6, row 3, Location (1200, 87) or (2220, 87).
        If 物料轉倉審核_p.Visible = True Then ' 物料轉倉審核
            物料轉倉審核_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                物料轉倉審核_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                物料轉倉審核_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 65: column 6, row 4, Location (1200, 116) or (2220, 116).
        If 物料轉倉出庫_p.Visible = True Then ' 物料轉倉出庫
            物料轉倉出庫_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                物料轉倉出庫_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                物料轉倉出庫_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 66: column 6, row 5, Location (1200, 145) or (2220, 145).
        If 倉儲領料申請_p.Visible = True Then ' 倉儲領料申請
            倉儲領料申請_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲領料申請_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲領料申請_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 67: column 6, row 6, Location (1200, 174) or (2220, 174).
        If 倉儲領料審核_p.Visible = True Then ' 倉儲領料審核
            倉儲領料審核_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲領料審核_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲領料審核_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 68: column 6, row 7, Location (1200, 203) or (2220, 203).
        If 倉儲領料出庫_p.Visible = True Then ' 倉儲領料出庫
            倉儲領料出庫_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲領料出庫_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲領料出庫_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 69: column 6, row 8, Location (1200, 232) or (2220, 232).
        If 物料退庫_p.Visible = True Then ' 物料退庫
            物料退庫_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                物料退庫_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                物料退庫_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 70: column 6, row 9, Location (1200, 261) or (2220, 261).
        If 倉儲單據狀態看板_p.Visible = True Then ' 倉儲單據狀態看板
            倉儲單據狀態看板_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲單據狀態看板_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲單據狀態看板_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 70, next_y reaches 10 here and column 6 closes.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 71, the first of column 7: Location (1400, 0) or (2590, 0).
        If 盤盈盤損申請_p.Visible = True Then ' 盤盈盤損申請
            盤盈盤損申請_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                盤盈盤損申請_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                盤盈盤損申請_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 72: column 7, row 1, Location (1400, 29) or (2590, 29).
        If 盤盈盤損審核_p.Visible = True Then ' 盤盈盤損審核
            盤盈盤損審核_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                盤盈盤損審核_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                盤盈盤損審核_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 73: column 7, row 2, Location (1400, 58) or (2590, 58).
        If 物料資料庫_p.Visible = True Then ' 物料資料庫
            物料資料庫_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                物料資料庫_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                物料資料庫_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 74: column 7, row 3, Location (1400, 87) or (2590, 87).
        If 倉儲分區控制表_p.Visible = True Then ' 倉儲分區控制表
            倉儲分區控制表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                倉儲分區控制表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                倉儲分區控制表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If


        ' Entry 75: column 7, row 4, Location (1400, 116) or (2590, 116).
        If 公司組織結構_p.Visible = True Then ' 公司組織結構
            公司組織結構_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                公司組織結構_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                公司組織結構_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 76: column 7, row 5, Location (1400, 145) or (2590, 145).
        If 人員ID卡系統配置設定_p.Visible = True Then ' 人員ID卡系統配置設定
            人員ID卡系統配置設定_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                人員ID卡系統配置設定_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                人員ID卡系統配置設定_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 77: column 7, row 6, Location (1400, 174) or (2590, 174).
        If 系統組織結構與權限設定_p.Visible = True Then ' 系統組織結構與權限設定
            系統組織結構與權限設定_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統組織結構與權限設定_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統組織結構與權限設定_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 78: column 7, row 7, Location (1400, 203) or (2590, 203).
        If 系統使用者管理_p.Visible = True Then ' 系統使用者管理
            系統使用者管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統使用者管理_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統使用者管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 79: column 7, row 8, Location (1400, 232) or (2590, 232).
        If 系統權限預設表_p.Visible = True Then ' 系統權限預設表
            系統權限預設表_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統權限預設表_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統權限預設表_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If


        ' Entry 80: column 7, row 9, Location (1400, 261) or (2590, 261). Separate from
        ' 系統組織結構與權限設定_p above.
        If 系統組織架構設定_p.Visible = True Then ' 系統組織架構設定
            系統組織架構設定_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統組織架構設定_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統組織架構設定_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                ' For entry 80, next_y reaches 10 here and column 7 closes.
                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 81, the first of column 8: Location (1600, 0) or (2960, 0).
        If 部門權限設定_p.Visible = True Then ' 部門權限設定
            部門權限設定_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                部門權限設定_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                部門權限設定_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 82: column 8, row 1, Location (1600, 29) or (2960, 29).
        If 系統通用變數管理_p.Visible = True Then ' 系統通用變數管理
            系統通用變數管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統通用變數管理_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統通用變數管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 83: column 8, row 2, Location (1600, 58) or (2960, 58).
        If 系統編碼規則_p.Visible = True Then ' 系統編碼規則
            系統編碼規則_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統編碼規則_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統編碼規則_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 84: column 8, row 3, Location (1600, 87) or (2960, 87).
        If 系統對應電腦註冊_p.Visible = True Then ' 系統對應電腦註冊
            系統對應電腦註冊_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統對應電腦註冊_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統對應電腦註冊_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 85: column 8, row 4, Location (1600, 116) or (2960, 116).
        If 系統執行檔版本管理_p.Visible = True Then ' 系統執行檔版本管理
            系統執行檔版本管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                系統執行檔版本管理_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                系統執行檔版本管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Entry 86: column 8, row 5, Location (1600, 145) or (2960, 145).
        If FTP資料夾管理_p.Visible = True Then ' FTP資料夾管理
            ' Control.Size is a Size, and the Point given here is converted to it, X becoming the
            ' width and Y the height. That is how each entry ends up auto_pl_width wide and 30
            ' high.
            FTP資料夾管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                ' The same top-left slot the earlier blocks use on this path, reached only when
                ' every entry above is hidden.
                FTP資料夾管理_p.Location = New Point(0, 0)
                next_x = 0
                next_y = 1
                next_page = next_page + 1
            Else
                ' Both factors are Integers, so every Location lands on a multiple of
                ' auto_pl_width across and a multiple of 29 down. With next_x = 8 and next_y = 5
                ' this gives (1600, 145) in the narrow case.
                FTP資料夾管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1
                next_page = next_page + 1


                If next_y >= hight_count Then

                    next_x = next_x + 1
                    next_y = 0

                End If

            End If

        End If

        ' Last in block order. With every entry visible it is entry 87, at column 8, row 6:
        ' Location (1600, 174) with 200 px columns or (2960, 174) with 370 px columns.
        If 簽名檔管理_p.Visible = True Then ' 簽名檔管理
            簽名檔管理_p.Size = New Point(auto_pl_width, pl_w)

            If next_page = 0 Then
                簽名檔管理_p.Location = New Point(0, 0)
            Else
                簽名檔管理_p.Location = New Point(next_x * auto_pl_width, next_y * pl_H)
                next_y = next_y + 1


                If next_y >= hight_count Then

                End If

            End If

        End If

    End Sub

#End Region


End Class
