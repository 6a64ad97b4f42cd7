' Applies display text from a two-column language table to the main form's menu entries, panel
' labels, status-strip items and a checkbox, and fills the 對話框 text array and sysnud from the same
' table. The method calls Set_語言, closes conn, then walks every row of 語言_dgv, taking column 控件 as
' a lookup key and column 內容 as the text to apply. Each row is tested against every key literal in
' turn. A key that matches no literal changes nothing, and a control whose key has no row keeps
' whatever text it already had. When a key appears in several rows, the last such row's text is
' the one that stays. Because it sets control properties directly, it belongs on the thread that
' owns the form.
Imports System.IO.Compression
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.Management
Imports System.Security.Cryptography
Imports DotNetBarcode
Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits Form

    ''' <summary>
    ''' Preconditions are that 語言_dgv has columns named 控件 and 內容, and that in every row both cells
    ''' hold a value. A cell whose Value is Nothing makes the .ToString call throw, and the loop
    ''' stops at that row. Rows before it have already been applied and rows after it are not.
    ''' Nothing is returned: all results are written into form members.
    ''' </summary>
    Private Sub 語言轉換讀取()
        ' The grid is read only after this call returns, and nothing in this method reloads, sorts
        ' or filters it afterwards. So the rows present at that moment are exactly the rows
        ' applied below.
        Set_語言()
        ' The loop below touches only the grid and form members, never the database. Code that
        ' runs after this method and needs conn has to open it again.
        conn.Close()

        ' An empty grid gives the range 0 To -1, so the body never runs and every text stays as it
        ' was. The tests are independent If statements rather than ElseIf or Select Case, so a
        ' match does not stop the remaining tests and each row costs one comparison per key. The
        ' key literals in this loop are all distinct, so at most one test fires per row, and
        ' rewriting them as a Select Case would keep that result.
        For ii = 0 To 語言_dgv.Rows.Count - 1
            ' Worked case: a row with 控件 = "檔案_tsm" and 內容 = "File" sets 檔案_tsm.Text to "File".
            ' Every other test on that row fails and leaves its target untouched. The match is on
            ' the whole string, so a key with extra spaces or different characters matches
            ' nothing.
            If 語言_dgv.Item("控件", ii).Value.ToString = "檔案_tsm" Then 檔案_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' In a single-line If, every colon-separated statement after Then is part of the
            ' condition. Both the menu entry and its panel label therefore receive the same text,
            ' and only when the key matches. The same applies to every two-target and four-target
            ' line below.
            If 語言_dgv.Item("控件", ii).Value.ToString = "個人帳號管理_tsm" Then 個人帳號管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 個人帳號管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "結束_tsm" Then 結束_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "視窗_tsm" Then 視窗_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The checkbox's caption comes from the table like the menu text, so a language row
            ' for 低網速模式_ch relabels it without changing its checked state.
            If 語言_dgv.Item("控件", ii).Value.ToString = "低網速模式_ch" Then 低網速模式_ch.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' This key feeds a variable rather than a control. The 內容 text is stored as read, with
            ' no parsing or trimming done here.
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統版本" Then sysnud = 語言_dgv.Item("內容", ii).Value.ToString


            ' The two status-strip texts follow the same key-equals-name pattern as the menu
            ' entries above.
            If 語言_dgv.Item("控件", ii).Value.ToString = "執行進度_tss" Then 執行進度_tss.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "著作權_tss" Then 著作權_tss.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "開新視窗_tsm" Then 開新視窗_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "重疊顯示_tsm" Then 重疊顯示_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "垂直並排_tsm" Then 垂直並排_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "水平並排_tsm" Then 水平並排_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "全部關閉_tsm" Then 全部關閉_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "排列圖示_tsm" Then 排列圖示_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Keys 對話框1 to 對話框23 map to array positions one lower, e.g. "對話框5" writes 對話框(4) and
            ' "對話框23" writes 對話框(22). A position whose key has no row keeps its earlier value.
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框3" Then 對話框(2) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框4" Then 對話框(3) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框5" Then 對話框(4) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框6" Then 對話框(5) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框7" Then 對話框(6) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框8" Then 對話框(7) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框9" Then 對話框(8) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框10" Then 對話框(9) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框11" Then 對話框(10) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框12" Then 對話框(11) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框13" Then 對話框(12) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框14" Then 對話框(13) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框15" Then 對話框(14) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框16" Then 對話框(15) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框17" Then 對話框(16) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框18" Then 對話框(17) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框19" Then 對話框(18) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框20" Then 對話框(19) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框21" Then 對話框(20) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框22" Then 對話框(21) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框23" Then 對話框(22) = 語言_dgv.Item("內容", ii).Value.ToString
            ' This section heading sets only its menu text; the entries under it, from 文件伺服器 to
            ' 聯絡函最高主管核准, each set both a menu entry and a panel label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "簡易功能_tsm" Then 簡易功能_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "文件伺服器_tsm" Then 文件伺服器_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 文件伺服器_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統使用說明_tsm" Then 系統使用說明_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統使用說明_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "單次授權功能_tsm" Then 單次授權功能_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 單次授權功能_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "會議記錄_tsm" Then 會議記錄_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 會議記錄_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "安培容量計算表_tsm" Then 安培容量計算表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 安培容量計算表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "部門聯絡函一覽表_tsm" Then 部門聯絡函一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 部門聯絡函一覽表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "部門聯絡函申請_tsm" Then 部門聯絡函申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 部門聯絡函申請_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "聯絡函部門主管審核_tsm" Then 聯絡函部門主管審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 聯絡函部門主管審核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "聯絡函最高主管核准_tsm" Then 聯絡函最高主管核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 聯絡函最高主管核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            ' Like the other section headings in this loop, this key sets only the menu text and
            ' has no matching label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "業務系統管理_tsm" Then 業務系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約執行進度_tsm" Then 合約執行進度_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約執行進度_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約利潤預估表_tsm" Then 合約利潤預估表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約利潤預估表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約報價單_tsm" Then 合約報價單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約報價單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約報價單審核_tsm" Then 合約報價單審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約報價單審核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Here the key and the control differ: the row keyed 合約管理系統_tsm relabels 合約本文_tsm and
            ' 合約本文_lb. A language row must use the key string exactly as written in the literal,
            ' not the control's name.
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約管理系統_tsm" Then 合約本文_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約本文_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "附錄合約_tsm" Then 附錄合約_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 附錄合約_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Only the menu text is set for this key; no label receives it.
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約模組設定_tsm" Then 合約模組設定_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約請款單_tsm" Then 合約請款單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約請款單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約請款控制表_tsm" Then 合約請款控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約請款控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約驗收單_tsm" Then 合約驗收單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約驗收單1_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約驗收單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約驗收單1_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約驗收控制表_tsm" Then 合約驗收控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約驗收控制表1_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約驗收控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約驗收控制表1_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約保固書_tsm" Then 合約保固書_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約保固書_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約文件簽回存檔_tsm" Then 合約文件簽回存檔_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約文件簽回存檔_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約文件簽核控制表_tsm" Then 合約文件簽核控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約文件簽核控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約結案控制表_tsm" Then 合約結案控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約結案控制表1_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約結案控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約結案控制表1_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The key names the 合約圖庫管理系統 entry while the controls written are the 合約工程圖庫管理 pair.
            If 語言_dgv.Item("控件", ii).Value.ToString = "合約圖庫管理系統_tsm" Then 合約工程圖庫管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 合約工程圖庫管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程項目BOM表_tsm" Then 工程項目BOM表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程項目BOM表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "客戶資料表_tsm" Then 客戶資料表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 客戶資料表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            If 語言_dgv.Item("控件", ii).Value.ToString = "採購系統管理_tsm" Then 採購系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' From here to the 供應商管理 line, keys beginning 行政物料 set controls whose names begin 樣品.
            ' Renaming one of these controls does not change which table row it reads, because the
            ' key literal is what the data must match.
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料請購單申請_tsm" Then 樣品請購單申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品請購單申請_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料請購單核准_tsm" Then 樣品請購單核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品請購單核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料請購單一覽表_tsm" Then 樣品請購單一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品請購單一覽表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料採購單生成_tsm" Then 樣品採購單生成_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品採購單生成_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料採購單一級核准_tsm" Then 樣品採購單一級核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品採購單一級核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料採購單二級核准_tsm" Then 樣品採購單二級核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品採購單二級核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料採購單一覽表_tsm" Then 樣品採購單一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品採購單一覽表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料來料驗收單_tsm" Then 樣品來料驗收單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品來料驗收單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Three targets here: the menu entry, its "1" copy and one label. No 樣品採購驗收對帳表1_lb is
            ' written.
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料採購驗收對帳表_tsm" Then 樣品採購驗收對帳表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品採購驗收對帳表1_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 樣品採購驗收對帳表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' This key sets only the menu text, whereas its 建築物料 counterpart further down also
            ' sets a label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "行政物料供應商管理_tsm" Then 樣品供應商管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            '建築物料
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料請購單申請_tsm" Then 請購單申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 請購單申請_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The literal spells 核準, unlike the 核准 used in the 行政物料 keys. A language row must
            ' reproduce the exact character to match.
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料請購單核準_tsm" Then 請購單核準_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 請購單核準_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料請購一覽表_tsm" Then 請購一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 請購一覽表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "採購單詢價_tsm" Then 採購單詢價_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購單詢價_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The key says 生成 while the controls written are 採購單編輯_tsm and 採購單編輯_lb.
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料採購單生成_tsm" Then 採購單編輯_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購單編輯_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料採購單一級核准_tsm" Then 採購單一級核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購單一級核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料採購單二級核准_tsm" Then 採購單二級核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購單二級核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料採購單一覽表_tsm" Then 採購單一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購單一覽表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料入庫驗收單_tsm" Then 入庫驗收單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 入庫驗收單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Like the 行政物料 version above, this writes the menu entry, its "1" copy and one label,
            ' with no second label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料採購驗收對帳表_tsm" Then 採購驗收對帳表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購驗收對帳表1_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 採購驗收對帳表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料供應商管理_tsm" Then 供應商管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 供應商管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "物料採購統計表_tsm" Then 物料採購統計表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 物料採購統計表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The key ends in 清單 while the targets are the 供應商商品單價設定 menu entry and label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "供應商商品單價清單_tsm" Then 供應商商品單價設定_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 供應商商品單價設定_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            ' Engineering section: the heading sets menu text only, and each entry under it sets a
            ' menu entry and a label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程系統管理_tsm" Then 工程系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程材料表_tsm" Then 工程材料表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程材料表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程進度表_tsm" Then 工程進度表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程進度表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "派工人數紀錄表_tsm" Then 派工人數紀錄表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 派工人數紀錄表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程日報表編輯_tsm" Then 工程日報表編輯_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程日報表編輯_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程客變單_tsm" Then 工程客變單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程客變單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程維修單_tsm" Then 工程維修單_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程維修單_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Four targets, both menu entries and both labels. The "1" menu entry is written
            ' before the plain one, though the order has no effect since all four get the same
            ' text.
            If 語言_dgv.Item("控件", ii).Value.ToString = "工程分區控制表_tsm" Then 工程分區控制表1_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程分區控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程分區控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString : 工程分區控制表1_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            ' Warehouse section heading, menu text only.
            If 語言_dgv.Item("控件", ii).Value.ToString = "倉儲系統管理_tsm" Then 倉儲系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Keys beginning 總部倉儲 on this line and the next set controls named without that
            ' prefix, e.g. 倉儲控制表_tsm.
            If 語言_dgv.Item("控件", ii).Value.ToString = "總部倉儲控制表_tsm" Then 倉儲控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "總部倉儲入庫驗收_tsm" Then 倉儲入庫驗收_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲入庫驗收_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The three 總部倉儲指定出庫 keys set the 物料轉倉 controls: 申請 on this line, then 審核 and 出庫 on
            ' the next two.
            If 語言_dgv.Item("控件", ii).Value.ToString = "總部倉儲指定出庫_tsm" Then 物料轉倉申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 物料轉倉申請_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "總部倉儲指定出庫審核_tsm" Then 物料轉倉審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 物料轉倉審核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "總部倉儲指定出庫作業_tsm" Then 物料轉倉出庫_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 物料轉倉出庫_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The three 區域倉儲領料 keys set the 倉儲領料 controls of the same step.
            If 語言_dgv.Item("控件", ii).Value.ToString = "區域倉儲領料申請_tsm" Then 倉儲領料申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲領料申請_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "區域倉儲領料審核_tsm" Then 倉儲領料審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲領料審核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "區域倉儲領料出庫_tsm" Then 倉儲領料出庫_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲領料出庫_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The key 物料退回區域倉儲作業_tsm relabels the 物料退庫 pair.
            If 語言_dgv.Item("控件", ii).Value.ToString = "物料退回區域倉儲作業_tsm" Then 物料退庫_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 物料退庫_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "倉儲單據狀態看板_tsm" Then 倉儲單據狀態看板_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲單據狀態看板_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "物料資料庫_tsm" Then 物料資料庫_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 物料資料庫_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "盤盈盤損申請_tsm" Then 盤盈盤損申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 盤盈盤損申請_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "盤盈盤損審核_tsm" Then 盤盈盤損審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 盤盈盤損審核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "倉儲分區控制表_tsm" Then 倉儲分區控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 倉儲分區控制表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            ' From this heading through 會計科目管理, every finance key sets only a menu entry's text
            ' and no label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "財務系統管理_tsm" Then 財務系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "零用金支付申請_tsm" Then 零用金支付申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "零用金支付審核_tsm" Then 零用金支付審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "零用金支付核准_tsm" Then 零用金支付核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "零用金支付單一覽表_tsm" Then 零用金支付單一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "零用金支付對帳表_tsm" Then 零用金支付對帳表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "應收帳款控制表_tsm" Then 應收帳款控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' The literal uses 賬, not the 帳 in the line above, and the row key has to match that
            ' character.
            If 語言_dgv.Item("控件", ii).Value.ToString = "應付賬款控制表_tsm" Then 應付賬款控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "支票收支申請_tsm" Then 支票收支申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "支票收支審核_tsm" Then 支票收支審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "支票收支核准_tsm" Then 支票收支核准_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "支票票務控制表_tsm" Then 支票票務控制表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "現金流量表_tsm" Then 現金流量表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "綜合損益表_tsm" Then 綜合損益表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "權益變動表_tsm" Then 權益變動表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "資產負載表_tsm" Then 資產負載表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "營運收支單申請_tsm" Then 營運收支單申請_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "營運收支單審核_tsm" Then 營運收支單審核_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "營運收支單一覽表_tsm" Then 營運收支單一覽表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "營運收支單對帳表_tsm" Then 營運收支單對帳表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "營運收支決算表_tsm" Then 營運收支決算表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "匯率管理_tsm" Then 匯率管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "會計科目管理_tsm" Then 會計科目管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Unlike the rest of the finance block, this key sets both a menu entry and its panel
            ' label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "公司組織結構_tsm" Then 公司組織結構_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 公司組織結構_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            ' Personnel section heading, menu text only. Its one entry on the next line sets a
            ' menu entry and a label.
            If 語言_dgv.Item("控件", ii).Value.ToString = "人事系統管理_tsm" Then 人事系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "人員ID卡系統配置設定_tsm" Then 人員ID卡系統配置設定_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 人員ID卡系統配置設定_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString


            ' This and the system-administration entries below set a menu entry and a label,
            ' except the 資料庫系統管理 heading and 系統開發用共享文件, which set menu text only.
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統組織結構與權限設定_tsm" Then 系統組織結構與權限設定_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統組織結構與權限設定_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "資料庫系統管理_tsm" Then 資料庫系統管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統使用者管理_tsm" Then 系統使用者管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統使用者管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統權限預設表_tsm" Then 系統權限預設表_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統權限預設表_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統組織架構設定_tsm" Then 系統組織架構設定_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統組織架構設定_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "部門權限設定_tsm" Then 部門權限設定_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 部門權限設定_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統通用變數管理_tsm" Then 系統通用變數管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統通用變數管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統編碼規則_tsm" Then 系統編碼規則_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統編碼規則_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統對應電腦註冊_tsm" Then 系統對應電腦註冊_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統對應電腦註冊_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統執行檔版本管理_tsm" Then 系統執行檔版本管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 系統執行檔版本管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' Keys may start with Latin letters as well as Chinese characters. This one still has
            ' to equal the literal exactly.
            If 語言_dgv.Item("控件", ii).Value.ToString = "FTP資料夾管理_tsm" Then FTP資料夾管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : FTP資料夾管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "系統開發用共享文件_tsm" Then 系統開發用共享文件_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            ' This is the last key checked for each row. Once every row has been tested the method
            ' ends and returns nothing, so callers see the results only through the form members
            ' it wrote.
            If 語言_dgv.Item("控件", ii).Value.ToString = "簽名檔管理_tsm" Then 簽名檔管理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString : 簽名檔管理_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

        Next


    End Sub
End Class
