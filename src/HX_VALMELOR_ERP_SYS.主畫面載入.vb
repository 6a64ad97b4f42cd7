' Prepares the main window each time it loads. It fixes the window size, places every dashboard
' grid at one origin with one size, and then decides which menu items and their matching panel
' entries are shown. Visibility comes from two sources. The numeric login level is compared
' against fixed thresholds for three approval functions, and CC, called with a numeric index, sets
' everything else; one index can drive several entries across modules. Menu separators are handled
' last and are hidden when every index in their group yields False. Two entries depend instead on
' an exact match of gUserName with one hard-coded name.
Imports SQL_Module
Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the form's Load event, and the steps run top to bottom. The separator checks at the
    ''' end read state set above: the single-authorization separator reads the menu item's Visible
    ''' value, which the login level sets. Those checks must therefore stay after the item
    ''' assignments. Running this again re-applies every item assignment, because each one sets True
    ''' or False explicitly.
    ''' </summary>
    Private Sub HXGPSERPSYS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '固定解析度1366x768
        Me.Size = New Point(1366, 768)

        清單字體大小調整()

        視窗1_pl.Visible = False

        ' Shared width for all the dashboard grids below. Every grid is placed at (1,1) with this
        ' size, so they overlap in the same spot, and changing this value resizes all of them
        ' together.
        Dim 清單寬 As Integer = 527 '寬度元件尺寸
        ' Shared height paired with the width above, giving each grid a 527 by 325 area.
        Dim 清單高 As Integer = 325 '高度元件尺寸

        幣別 = " (RP)"



        聯絡函_未審_dgv.Location = New Point(1, 1)
        聯絡函_未審_dgv.Size = New Point(清單寬, 清單高)
        聯絡函_未收_dgv.Location = New Point(1, 1)
        聯絡函_未收_dgv.Size = New Point(清單寬, 清單高)
        聯絡函_未執行_dgv.Location = New Point(1, 1)
        聯絡函_未執行_dgv.Size = New Point(清單寬, 清單高)
        聯絡函_未驗收_dgv.Location = New Point(1, 1)
        聯絡函_未驗收_dgv.Size = New Point(清單寬, 清單高)
        合約預估利潤_dgv.Location = New Point(1, 1)
        合約預估利潤_dgv.Size = New Point(清單寬, 清單高)
        報價未完成_dgv.Location = New Point(1, 1)
        報價未完成_dgv.Size = New Point(清單寬, 清單高)
        合約未放行_dgv.Location = New Point(1, 1)
        合約未放行_dgv.Size = New Point(清單寬, 清單高)
        報價未簽回_dgv.Location = New Point(1, 1)
        報價未簽回_dgv.Size = New Point(清單寬, 清單高)
        合約請款1_dgv.Location = New Point(1, 1)
        合約請款1_dgv.Size = New Point(清單寬, 清單高)
        合約請款2_dgv.Location = New Point(1, 1)
        合約請款2_dgv.Size = New Point(清單寬, 清單高)
        合約請款3_dgv.Location = New Point(1, 1)
        合約請款3_dgv.Size = New Point(清單寬, 清單高)
        合約請款4_dgv.Location = New Point(1, 1)
        合約請款4_dgv.Size = New Point(清單寬, 清單高)
        合約請款5_dgv.Location = New Point(1, 1)
        合約請款5_dgv.Size = New Point(清單寬, 清單高)
        合約未簽回_dgv.Location = New Point(1, 1)
        合約未簽回_dgv.Size = New Point(清單寬, 清單高)
        合約未指定主管_dgv.Location = New Point(1, 1)
        合約未指定主管_dgv.Size = New Point(清單寬, 清單高)
        未開工程進度表_dgv.Location = New Point(1, 1)
        未開工程進度表_dgv.Size = New Point(清單寬, 清單高)
        合約未驗收_dgv.Location = New Point(1, 1)
        合約未驗收_dgv.Size = New Point(清單寬, 清單高)
        驗收未簽回_dgv.Location = New Point(1, 1)
        驗收未簽回_dgv.Size = New Point(清單寬, 清單高)
        保固未簽回_dgv.Location = New Point(1, 1)
        保固未簽回_dgv.Size = New Point(清單寬, 清單高)
        請購單_dgv.Location = New Point(1, 1)
        請購單_dgv.Size = New Point(清單寬, 清單高)
        詢價單_dgv.Location = New Point(1, 1)
        詢價單_dgv.Size = New Point(清單寬, 清單高)
        採購核准11_dgv.Location = New Point(1, 1)
        採購核准11_dgv.Size = New Point(清單寬, 清單高)
        採購核准12_dgv.Location = New Point(1, 1)
        採購核准12_dgv.Size = New Point(清單寬, 清單高)

        '程式相依選單顯示
        If CInt(登入人級別) <= 2 Then
            聯絡函最高主管核准_tsm.Visible = True
            聯絡函最高主管核准_p.Visible = True
        ElseIf CInt(登入人級別) > 2 Then
            聯絡函最高主管核准_tsm.Visible = False
            聯絡函最高主管核准_p.Visible = False
        End If

        ' Level thresholds differ per function. The block above shows top-level approval at 2 or
        ' below, this one shows single authorization below 5, and the next shows department review
        ' at 5 or below. For example, a level of 5 hides the first two and shows department
        ' review, while a level of 1 shows all three. Each ElseIf is the exact complement of its
        ' If, so one branch always runs; CInt throws if the level text is not numeric.
        If CInt(登入人級別) < 5 Then
            單次授權功能_tsm.Visible = True
            單次授權功能_p.Visible = True
        ElseIf CInt(登入人級別) >= 5 Then
            單次授權功能_tsm.Visible = False
            單次授權功能_p.Visible = False
        End If

        ' Uses <= rather than <, so level 5 is the boundary case that keeps this entry while
        ' losing single authorization.
        If CInt(登入人級別) <= 5 Then
            聯絡函部門主管審核_tsm.Visible = True
            聯絡函部門主管審核_p.Visible = True
        ElseIf CInt(登入人級別) > 5 Then
            聯絡函部門主管審核_tsm.Visible = False
            聯絡函部門主管審核_p.Visible = False
        End If

        安培容量計算表_tsm.Visible = CC(8)
        安培容量計算表_p.Visible = CC(8)

        '合約模組
        合約本文_tsm.Visible = CC(98)
        合約本文_p.Visible = CC(98)
        合約請款單_tsm.Visible = CC(124)
        合約請款單_p.Visible = CC(124)
        附錄合約_tsm.Visible = CC(98)
        附錄合約_p.Visible = CC(98)
        合約請款控制表_tsm.Visible = CC(123)
        合約請款控制表_p.Visible = CC(123)
        合約驗收單_tsm.Visible = CC(126)
        合約驗收單_p.Visible = CC(126)
        合約驗收控制表_tsm.Visible = CC(125)
        合約驗收控制表_p.Visible = CC(125)
        合約保固書_tsm.Visible = CC(127)
        合約保固書_p.Visible = CC(127)
        合約結案控制表_tsm.Visible = CC(128)
        合約結案控制表_p.Visible = CC(128)
        合約工程圖庫管理_tsm.Visible = CC(115)
        合約工程圖庫管理_p.Visible = CC(115)
        工程分區控制表_tsm.Visible = CC(114)
        工程分區控制表_p.Visible = CC(114)
        客戶資料表_tsm.Visible = CC(99)
        客戶資料表_p.Visible = CC(99)
        合約報價單_tsm.Visible = CC(116)
        合約報價單_p.Visible = CC(116)
        合約執行進度_tsm.Visible = CC(5)
        合約執行進度_p.Visible = CC(5)
        工程項目BOM表_tsm.Visible = CC(52)
        工程項目BOM表_p.Visible = CC(52)
        合約利潤預估表_tsm.Visible = CC(60)
        合約利潤預估表_p.Visible = CC(60)
        合約文件簽回存檔_tsm.Visible = CC(61)
        合約文件簽回存檔_p.Visible = CC(61)
        合約文件簽核控制表_tsm.Visible = CC(62)
        合約文件簽核控制表_p.Visible = CC(62)
        合約報價單審核_tsm.Visible = CC(107)
        合約報價單審核_p.Visible = CC(107)

        '業務系統管理
        業務系統管理_tsm.Visible = CC(5)
        合約模組設定_tsm.Visible = CC(100)

        '採購模組
        請購單申請_tsm.Visible = CC(33)
        請購單申請_p.Visible = CC(33)
        請購單核準_tsm.Visible = CC(34)
        請購單核準_p.Visible = CC(34)
        請購一覽表_tsm.Visible = CC(35)
        請購一覽表_p.Visible = CC(35)
        採購單詢價_tsm.Visible = CC(20)
        採購單詢價_p.Visible = CC(20)
        採購單編輯_tsm.Visible = CC(36)
        採購單編輯_p.Visible = CC(36)
        採購單一級核准_tsm.Visible = CC(73)
        採購單一級核准_p.Visible = CC(73)
        採購單二級核准_tsm.Visible = CC(37)
        採購單二級核准_p.Visible = CC(37)
        採購單一覽表_tsm.Visible = CC(38)
        採購單一覽表_p.Visible = CC(38)
        入庫驗收單_tsm.Visible = CC(39)
        入庫驗收單_p.Visible = CC(39)
        採購驗收對帳表_tsm.Visible = CC(40)
        採購驗收對帳表_p.Visible = CC(40)
        供應商管理_tsm.Visible = CC(11)
        供應商管理_p.Visible = CC(11)
        物料採購統計表_tsm.Visible = CC(51)
        物料採購統計表_p.Visible = CC(51)
        供應商商品單價設定_tsm.Visible = CC(11)
        供應商商品單價設定_p.Visible = CC(11)

        採購系統管理_tsm.Visible = CC(6)

        樣品請購單申請_tsm.Visible = CC(25)
        樣品請購單申請_p.Visible = CC(25)
        樣品供應商管理_tsm.Visible = CC(42)
        樣品請購單核准_tsm.Visible = CC(26)
        樣品請購單核准_p.Visible = CC(26)
        樣品請購單一覽表_tsm.Visible = CC(27)
        樣品請購單一覽表_p.Visible = CC(27)
        樣品採購單生成_tsm.Visible = CC(28)
        樣品採購單生成_p.Visible = CC(28)
        樣品採購單一級核准_tsm.Visible = CC(72)
        樣品採購單一級核准_p.Visible = CC(72)
        樣品採購單二級核准_tsm.Visible = CC(29)
        樣品採購單二級核准_p.Visible = CC(29)
        樣品採購單一覽表_tsm.Visible = CC(30)
        樣品採購單一覽表_p.Visible = CC(30)
        樣品來料驗收單_tsm.Visible = CC(31)
        樣品來料驗收單_p.Visible = CC(31)
        樣品採購驗收對帳表_tsm.Visible = CC(32)
        樣品採購驗收對帳表_p.Visible = CC(32)

        '工程模組設定
        工程分區控制表1_tsm.Visible = CC(114)
        工程分區控制表1_p.Visible = CC(114)
        合約驗收控制表1_tsm.Visible = CC(108)
        合約驗收控制表1_p.Visible = CC(108)
        合約驗收單1_tsm.Visible = CC(105)
        合約驗收單1_p.Visible = CC(105)
        合約結案控制表1_tsm.Visible = CC(109)
        合約結案控制表1_p.Visible = CC(109)
        工程進度表_tsm.Visible = CC(110)
        工程進度表_p.Visible = CC(110)
        派工人數紀錄表_tsm.Visible = CC(106)
        派工人數紀錄表_p.Visible = CC(106)
        工程日報表編輯_tsm.Visible = CC(104)
        工程日報表編輯_p.Visible = CC(104)
        工程客變單_tsm.Visible = CC(53)
        工程客變單_p.Visible = CC(53)
        工程維修單_tsm.Visible = CC(54)
        工程維修單_p.Visible = CC(54)
        工程系統管理_tsm.Visible = CC(8)

        '倉儲模組設定
        倉儲控制表_tsm.Visible = CC(46)
        倉儲控制表_p.Visible = CC(46)
        倉儲入庫驗收_tsm.Visible = CC(47)
        倉儲入庫驗收_p.Visible = CC(47)
        物料轉倉申請_tsm.Visible = CC(48)
        物料轉倉申請_p.Visible = CC(48)
        物料轉倉審核_tsm.Visible = CC(49)
        物料轉倉審核_p.Visible = CC(49)
        物料轉倉出庫_tsm.Visible = CC(50)
        物料轉倉出庫_p.Visible = CC(50)
        倉儲領料申請_tsm.Visible = CC(56)
        倉儲領料申請_p.Visible = CC(56)
        倉儲領料審核_tsm.Visible = CC(57)
        倉儲領料審核_p.Visible = CC(57)
        倉儲領料出庫_tsm.Visible = CC(58)
        倉儲領料出庫_p.Visible = CC(58)
        倉儲單據狀態看板_tsm.Visible = CC(69)
        倉儲單據狀態看板_p.Visible = CC(69)
        物料資料庫_tsm.Visible = CC(70)
        物料資料庫_p.Visible = CC(70)
        倉儲分區控制表_tsm.Visible = CC(71)
        倉儲分區控制表_p.Visible = CC(71)
        盤盈盤損申請_tsm.Visible = CC(85)
        盤盈盤損申請_p.Visible = CC(85)
        盤盈盤損審核_tsm.Visible = CC(86)
        盤盈盤損審核_p.Visible = CC(86)
        物料退庫_tsm.Visible = CC(59)
        物料退庫_p.Visible = CC(59)
        倉儲系統管理_tsm.Visible = CC(9)

        '財務模組設定
        財務系統管理_tsm.Visible = CC(7)
        營運收支單申請_tsm.Visible = CC(91)
        營運收支單審核_tsm.Visible = CC(92)
        營運收支單一覽表_tsm.Visible = CC(93)
        營運收支單對帳表_tsm.Visible = CC(94)
        營運收支決算表_tsm.Visible = CC(95)
        匯率管理_tsm.Visible = CC(96)
        會計科目管理_tsm.Visible = CC(97)
        現金流量表_tsm.Visible = CC(80)
        綜合損益表_tsm.Visible = CC(81)
        權益變動表_tsm.Visible = CC(82)
        資產負載表_tsm.Visible = CC(83)
        零用金支付申請_tsm.Visible = CC(15)
        零用金支付審核_tsm.Visible = CC(16)
        零用金支付核准_tsm.Visible = CC(17)
        零用金支付單一覽表_tsm.Visible = CC(90)
        支票收支申請_tsm.Visible = CC(76)
        支票收支審核_tsm.Visible = CC(77)
        支票收支核准_tsm.Visible = CC(78)
        支票票務控制表_tsm.Visible = CC(79)
        零用金支付對帳表_tsm.Visible = CC(18)
        樣品採購驗收對帳表1_tsm.Visible = CC(32)
        採購驗收對帳表1_tsm.Visible = CC(40)
        應收帳款控制表_tsm.Visible = CC(74)
        應付賬款控制表_tsm.Visible = CC(75)

        '人事模組設定
        人員ID卡系統配置設定_tsm.Visible = CC(23)
        人員ID卡系統配置設定_p.Visible = CC(23)
        系統組織結構與權限設定_tsm.Visible = CC(89)
        系統組織結構與權限設定_p.Visible = CC(89)
        人事系統管理_tsm.Visible = CC(22)
        ' The three LINE entries set only their menu items; unlike most entries above, they have
        ' no matching _p entry to update.
        LINE使用者管理表_tsm.Visible = CC(111)
        LINE通知測試表_tsm.Visible = CC(112)
        LINE權限一覽表_tsm.Visible = CC(113)

        '信息總服中心
        系統使用者管理_tsm.Visible = CC(2)
        系統使用者管理_p.Visible = CC(2)
        系統權限預設表_tsm.Visible = CC(84)
        系統權限預設表_p.Visible = CC(84)
        系統組織架構設定_tsm.Visible = CC(41)
        系統組織架構設定_p.Visible = CC(41)
        部門權限設定_tsm.Visible = CC(87)
        部門權限設定_p.Visible = CC(87)
        系統通用變數管理_tsm.Visible = CC(43)
        系統通用變數管理_p.Visible = CC(43)
        系統編碼規則_tsm.Visible = CC(10)
        系統編碼規則_p.Visible = CC(10)
        系統對應電腦註冊_tsm.Visible = CC(44)
        系統對應電腦註冊_p.Visible = CC(44)
        系統執行檔版本管理_tsm.Visible = CC(4)
        系統執行檔版本管理_p.Visible = CC(4)
        ' Index 3 drives both FTP entries, and the separator check near the end pairs it with
        ' index 4 from version management.
        FTP資料夾管理_tsm.Visible = CC(3)
        FTP資料夾管理_p.Visible = CC(3)
        簽名檔管理_tsm.Visible = CC(21)
        簽名檔管理_p.Visible = CC(21)
        資料庫系統管理_tsm.Visible = CC(1)
        系統開發用共享文件_tsm.Visible = CC(19)

        ' Shown by an exact comparison of gUserName with one fixed name rather than by CC. The
        ' If/Else sets both outcomes, so the entry is hidden again for any other user on a later
        ' load.
        If gUserName = "王大明" Then 開發模板庫_tsm.Visible = True Else 開發模板庫_tsm.Visible = False

        '選單當程式隱藏時分割線也一起隱藏
        If 單次授權功能_tsm.Visible = False Then ToolStripSeparator36.Visible = False

        ' Separators are only hidden here; the user switch shows them again before it runs this Load.
        If CC(8) = False Then ToolStripSeparator37.Visible = False

        ' Each check below hides a separator only when every index in its group yields False; if
        ' any one is True, the separator keeps its current state. Index 98 covers two entries
        ' (contract body and appendix), so this group of three indexes spans four menu items.
        If CC(98) = False And CC(116) = False And CC(107) = False Then ToolStripSeparator31.Visible = False

        ' Groups the two contract billing entries, indexes 123 and 124.
        If CC(123) = False And CC(124) = False Then ToolStripSeparator24.Visible = False

        If CC(125) = False And CC(126) = False Then ToolStripSeparator29.Visible = False

        ' Four indexes from two pairs: warranty and closing (127, 128) plus document sign-back and
        ' sign-off (61, 62).
        If CC(127) = False And CC(128) = False And CC(61) = False And CC(62) = False Then ToolStripSeparator30.Visible = False

        If CC(115) = False Then ToolStripSeparator32.Visible = False

        ' Mixes index 100, which also drives the contract module settings item under business
        ' administration, with 114, 99 and 52.
        If CC(100) = False And CC(114) = False And CC(99) = False And CC(52) = False Then ToolStripSeparator33.Visible = False

        If CC(25) = False And CC(26) = False And CC(27) = False Then ToolStripSeparator6.Visible = False

        ' Covers the sample purchase order steps from generation through reconciliation, including
        ' the first-level approval index 72, which sits out of numeric order.
        If CC(28) = False And CC(72) = False And CC(29) = False And CC(30) = False And CC(31) = False And CC(32) = False Then ToolStripSeparator3.Visible = False

        If CC(33) = False And CC(34) = False And CC(35) = False Then ToolStripSeparator1.Visible = False

        ' Same pattern for regular purchase orders, where 73 is the first-level approval placed
        ' between 36 and 37.
        If CC(36) = False And CC(73) = False And CC(37) = False And CC(38) = False And CC(39) = False And CC(40) = False Then ToolStripSeparator2.Visible = False

        If CC(110) = False And CC(106) = False Then ToolStripSeparator35.Visible = False

        If CC(104) = False And CC(53) = False And CC(54) = False Then ToolStripSeparator34.Visible = False

        ' Index 114 also feeds the group checked for ToolStripSeparator33, so one False value
        ' there can hide separators in two different menus.
        If CC(114) = False Then ToolStripSeparator25.Visible = False

        If CC(46) = False And CC(47) = False And CC(48) = False And CC(49) = False And CC(50) = False Then ToolStripSeparator15.Visible = False

        ' Requisition request, review and issue (56 to 58) form one block; all three must be False
        ' to drop the separator.
        If CC(56) = False And CC(57) = False And CC(58) = False Then ToolStripSeparator11.Visible = False

        ' A single-index group, so the material return entry alone decides this separator.
        If CC(59) = False Then ToolStripSeparator9.Visible = False

        If CC(69) = False And CC(70) = False And CC(71) = False Then ToolStripSeparator14.Visible = False

        ' Operating income and expense request, review and list (91 to 93); reconciliation and
        ' final accounts are grouped separately in the next check.
        If CC(91) = False And CC(92) = False And CC(93) = False Then ToolStripSeparator17.Visible = False

        If CC(94) = False And CC(95) = False Then ToolStripSeparator18.Visible = False

        If CC(96) = False And CC(97) = False Then ToolStripSeparator16.Visible = False

        If CC(80) = False And CC(81) = False And CC(82) = False And CC(83) = False Then ToolStripSeparator21.Visible = False

        ' Petty cash request, review and approval (15 to 17) plus the petty cash list at 90.
        If CC(15) = False And CC(16) = False And CC(17) = False And CC(90) = False Then ToolStripSeparator22.Visible = False

        If CC(76) = False And CC(77) = False And CC(78) = False And CC(79) = False Then ToolStripSeparator8.Visible = False

        ' Reuses indexes 32 and 40, which also drive the sample and regular reconciliation entries
        ' in the purchase menus, so those values affect separators in both places.
        If CC(18) = False And CC(32) = False And CC(40) = False Then ToolStripSeparator23.Visible = False

        If CC(23) = False And CC(89) = False Then ToolStripSeparator28.Visible = False

        If CC(2) = False And CC(84) = False Then ToolStripSeparator19.Visible = False

        ' General variables, coding rules and computer registration (43, 10, 44) share one
        ' separator.
        If CC(43) = False And CC(10) = False And CC(44) = False Then ToolStripSeparator20.Visible = False

        ' Pairs version management (4) with the FTP folder entries (3).
        If CC(4) = False And CC(3) = False Then ToolStripSeparator5.Visible = False

        ' Organization structure (41) and department permissions (87), which appear apart in the
        ' item list above.
        If CC(41) = False And CC(87) = False Then ToolStripSeparator7.Visible = False

        ' Unlike the other separators, this one is set both ways from the same name check as the
        ' template library entry, so it follows that entry exactly.
        If gUserName = "王大明" Then ToolStripSeparator27.Visible = True Else ToolStripSeparator27.Visible = False

    End Sub

End Class
