' Loads one contract row from 合約_dgv into the quote form and handles cell clicks on the form's
' other grids. 合約讀取 copies the row at 選取位置 into the controls and fills the five stage details. It
' then either lists the contract's existing trial sheets and floor/loop entries or creates a first
' sheet, and finally loads the quote summary, coefficients and detail. Most steps pass their keys
' through the shared PA-style fields immediately before an SQL_業務系統管理 or SQL_跨介面共用 routine, then
' call conn.Close once the results are read. The click handlers each ignore header clicks (row -1)
' and copy the clicked row into editors, pictures or further lookups.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.IO
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class 合約報價單
    Inherits Form

    ''' <summary>
    ''' Needs 選取位置 to be a valid row of 合約_dgv, which 合約_dgv_CellClick sets before calling. The
    ''' numeric, date and checkbox columns are assigned without conversion, so each must hold a
    ''' value the target control accepts, such as a number inside a NumericUpDown's Minimum–Maximum
    ''' range. The trial-sheet defaults set first, "試算表1" and "B01", are what a new first sheet is
    ''' created with further down.
    ''' </summary>
    Private Sub 合約讀取()


        試算表_cb.Items.Clear()
        試算表_cb.Text = "試算表1"
        表號_tb.Text = "B01"
        明細表流水_tb.Text = "" : 總表流水_tb.Text = "" : 係數流水號_tb.Text = ""

        ' The three drop-down lists are refilled before the matching combos get their text from
        ' the row below.
        Call 合約種類下拉清單讀取()
        Call 客戶名稱下拉清單讀取()
        Call 我司負責人下拉清單讀取()
        ' Only a stored number whose first seven characters are exactly "MIVETRO" selects that
        ' prefix; every other value, including an empty one, falls to "VALMELOR".
        If Strings.Left(合約_dgv.Item("合約編號", 選取位置).Value.ToString, 7) = "MIVETRO" Then
            合約編號_cb.Text = "MIVETRO"
        Else
            合約編號_cb.Text = "VALMELOR"
        End If
        合約編號1_tb.Text = 合約_dgv.Item("約號甲方", 選取位置).Value.ToString
        合約編號2_tb.Text = 合約_dgv.Item("約號排序", 選取位置).Value.ToString
        合約編號3_tb.Text = 合約_dgv.Item("約號尾序", 選取位置).Value.ToString
        報價說明_tb.Text = 合約_dgv.Item("報價說明", 選取位置).Value.ToString
        客戶名稱_tb.Text = 合約_dgv.Item("客戶名稱", 選取位置).Value.ToString
        負責人_A_cb.Text = 合約_dgv.Item("負責人A", 選取位置).Value.ToString
        工程地點_tb.Text = 合約_dgv.Item("工程地點", 選取位置).Value.ToString
        客戶地址_tb.Text = 合約_dgv.Item("客戶地址", 選取位置).Value.ToString
        工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", 選取位置).Value.ToString
        工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", 選取位置).Value.ToString
        負責人_B_cb.Text = 合約_dgv.Item("負責人B", 選取位置).Value.ToString
        我司地址_tb.Text = 合約_dgv.Item("我司地址", 選取位置).Value.ToString

        CH2.Checked = True
        NUD3.Value = 合約_dgv.Item("工程總價", 選取位置).Value
        工程款1_nud.Value = 合約_dgv.Item("第一期比例", 選取位置).Value
        工程款2_nud.Value = 合約_dgv.Item("第二期比例", 選取位置).Value
        工程款3_nud.Value = 合約_dgv.Item("第三期比例", 選取位置).Value
        工程款4_nud.Value = 合約_dgv.Item("第四期比例", 選取位置).Value
        工程款5_nud.Value = 合約_dgv.Item("第五期比例", 選取位置).Value

        工期_nud.Value = 合約_dgv.Item("工期", 選取位置).Value
        逾期_bt.Text = 合約_dgv.Item("逾期_中", 選取位置).Value.ToString
        最高扣款_bt.Text = 合約_dgv.Item("最高扣罰_中", 選取位置).Value.ToString

        逾期_英_bt.Text = 合約_dgv.Item("逾期_英", 選取位置).Value.ToString
        最高扣款_英_bt.Text = 合約_dgv.Item("最高扣罰_英", 選取位置).Value.ToString

        減價_bt.Text = 合約_dgv.Item("減價", 選取位置).Value.ToString

        廠區_中文_tb.Text = 合約_dgv.Item("工程廠區", 選取位置).Value.ToString
        最末頁_cb.Text = 合約_dgv.Item("頁數", 選取位置).Value.ToString

        立約日期_dtp.Value = 合約_dgv.Item("立約日期", 選取位置).Value
        合約種類_cb.Text = 合約_dgv.Item("合約種類", 選取位置).Value.ToString
        合約停止_ch.Checked = 合約_dgv.Item("停止", 選取位置).Value

        ' Exactly one of the four currency boxes ends up checked for the four listed values; any
        ' other 幣別 text matches no branch and leaves the boxes as the previous contract left them.
        If 合約_dgv.Item("幣別", 選取位置).Value.ToString = "美金" Then
            美金_ch.Checked = True
            台幣_ch.Checked = False
            人民幣_ch.Checked = False
            印尼盾_ch.Checked = False
        ElseIf 合約_dgv.Item("幣別", 選取位置).Value.ToString = "台幣" Then
            美金_ch.Checked = False
            台幣_ch.Checked = True
            人民幣_ch.Checked = False
            印尼盾_ch.Checked = False
        ElseIf 合約_dgv.Item("幣別", 選取位置).Value.ToString = "人民幣" Then
            美金_ch.Checked = False
            台幣_ch.Checked = False
            人民幣_ch.Checked = True
            印尼盾_ch.Checked = False
        ElseIf 合約_dgv.Item("幣別", 選取位置).Value.ToString = "印尼盾" Then
            美金_ch.Checked = False
            台幣_ch.Checked = False
            人民幣_ch.Checked = False
            印尼盾_ch.Checked = True
        End If

        折讓比例_nud.Value = 合約_dgv.Item("折讓比例", 選取位置).Value
        歸零位數_nud.Value = 合約_dgv.Item("歸零位數", 選取位置).Value

        稅前歸零_ch.Checked = 合約_dgv.Item("稅前歸零", 選取位置).Value
        稅後歸零_ch.Checked = 合約_dgv.Item("稅後歸零", 選取位置).Value

        圖片庫 = 合約_dgv.Item("簽回檔圖庫", 選取位置).Value.ToString     '圖庫
        簽回檔 = 合約_dgv.Item("簽回", 選取位置).Value

        ' Provisional name built from the number parts, e.g. "VALMELOR", "A", "001", "2" gives
        ' "VALMELOR-A 001-2". Each Set_合約明細n below reads PA together with the stage number in PA1,
        ' so PA1 is set before each call.
        PA = 合約編號_cb.Text + "-" + 合約編號1_tb.Text + " " + 合約編號2_tb.Text + "-" + 合約編號3_tb.Text       '過渡名稱
        PA1 = "1"

        Call Set_合約明細1()
        PA1 = "2"

        Call Set_合約明細2()

        PA1 = "3"

        Call Set_合約明細3()

        PA1 = "4"

        Call Set_合約明細4()

        PA1 = "5"

        Call Set_合約明細5()


        合約編號_tb.Text = 合約_dgv.Item("合約編號", 選取位置).Value.ToString  '取得目前關聯資料庫資料

        ' From here PA holds the full stored contract number instead of the provisional name used
        ' by the five stage loads above.
        PA = 合約_dgv.Item("合約編號", 選取位置).Value.ToString  '取得目前關聯資料庫資料

        ' The trial-sheet query runs once only to test whether any row exists; that test Read
        ' consumes the first row, so the query is closed and run again for the loop to list every
        ' sheet from the start.
        Call SQL_業務系統管理.SQL_合約試算分表查詢()

        If dr.Read Then

            試算表_cb.Items.Clear()

            ' Closed before the rerun so the second query starts fresh.
            conn.Close()

            Call SQL_業務系統管理.SQL_合約試算分表查詢()

            '資料匯入

            While dr.Read
                試算表_cb.Items.Add(dr("試算表"))

            End While


            conn.Close()

            試算表_cb.SelectedIndex = 0
            表號_tb.Text = "B01"

            ' The control-table lookup is keyed on the first table number, "B01", placed in PA2.
            PA2 = 表號_tb.Text

            ' Same test-then-rerun pattern as the sheet query: rows exist, the floor/loop list is
            ' rebuilt, its first item selected and the header set to "A01" before Set_合約試算控制表_查詢
            ' loads it.
            Call SQL_業務系統管理.SQL_合約試算控制表查詢()

            If dr.Read Then

                樓層_迴路_cb.Items.Clear()

                conn.Close()

                Call SQL_業務系統管理.SQL_合約試算控制表查詢()

                '資料匯入

                While dr.Read
                    樓層_迴路_cb.Items.Add(dr("樓層/迴路"))

                End While


                conn.Close()

                樓層_迴路_cb.SelectedIndex = 0

                '資料匯入
                表頭_tb.Text = "A01"


                Call Set_合約試算控制表_查詢()

            Else
                樓層_迴路_cb.Items.Clear()
                '資料匯入
                表頭_tb.Text = ""

                ' With no control rows the floor/loop list is emptied and the header blanked, but
                ' Set_合約試算控制表_查詢 still runs with that empty header.
                Call Set_合約試算控制表_查詢()
            End If
            conn.Close()
        Else
            '----------------入口----------------
            conn.Close()

            ' No trial sheet exists yet, so one is created from the defaults set at the top, e.g.
            ' sheet "試算表1" with table "B01", passed in PA1 and PA2.
            PA1 = 試算表_cb.Text
            PA2 = 表號_tb.Text
            Call SQL_業務系統管理.SQL_合約試算分表_新增()

        End If
        ' Both branches close here again, so each path has closed before the quote data loads.
        conn.Close()

        報價單合約編號_tb.Text = 合約_dgv.Item("合約編號", 選取位置).Value.ToString
        報價單客戶名稱_cb.Text = 合約_dgv.Item("客戶名稱", 選取位置).Value.ToString
        報價工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", 選取位置).Value.ToString
        報價工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", 選取位置).Value.ToString
        報價單立約日期_dtp.Value = 合約_dgv.Item("立約日期", 選取位置).Value.ToString

        ' PA is set once more to the full contract number, which the three quote loads below read.
        PA = 合約編號_tb.Text

        合約_lb.Text = "合約"

        ' Summary, coefficients and detail load in this order, and 報價總表_dgv_自動計算 runs only after
        ' all three are in place.
        Call Set_合約報價總表()
        Call Set_合約報價係數()
        Call Set_合約報價明細表()

        Call 報價總表_dgv_自動計算()

        ' A contract with no detail rows gets three starting rows by clicking 新增資料2_bt three
        ' times; that button's handler does the inserting.
        If 報價明細表_dgv.Rows.Count = 0 Then
            For r = 1 To 3
                新增資料2_bt.PerformClick()
            Next
        End If

    End Sub


#Region "DataGridView_CellValueChanged"


    ''' <summary>
    ''' A header click (row -1) loads nothing, but both zoom buttons are still clicked on every
    ''' call, 縮放2_bt first and then 縮放1_bt.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            選取位置 = e.RowIndex

            Call 合約讀取()

        End If
        縮放2_bt.PerformClick()
        縮放1_bt.PerformClick()

    End Sub


    Private Sub 試算表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 試算表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            ' The calculator opens only when direct input is off and the calculator option is on,
            ' and only for columns 2 through 39. Its result comes back in PA30 after the modal
            ' dialog closes; a non-numeric PA30 leaves the cell unchanged and skips 試算表計算.
            If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
                If e.ColumnIndex > 1 And e.ColumnIndex < 40 Then
                    計算機.ShowDialog()
                    If IsNumeric(PA30) Then
                        試算表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = PA30
                        Call 試算表計算()
                    End If
                End If
            End If

            料號1_tb.Text = 試算表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString

            ' The gallery key drops the last five characters of the part number by reversing,
            ' taking from character 6 on, and reversing back, e.g. "ABC-12345-00001" gives
            ' "ABC-12345-". A part number of five characters or fewer gives an empty key.
            PA2 = StrReverse(Strings.Mid(StrReverse(試算表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString), 6, 50))      '圖庫名稱讀取

            Dim i2 As Byte()

            Call SQL_跨介面共用.SQL_物料圖庫_圖檔讀取一()

            ' Each image row replaces the picture in turn, so when several rows come back the last
            ' one is what stays shown.
            While dr.Read
                Dim i3() As Byte = {}

                Dim i1 As MemoryStream

                i2 = dr("圖檔")
                '對文件流物件初始化
                i1 = New MemoryStream(i2)
                '使用memorystream的建構函數對文件流物件初始化
                物料圖_pb.Image = Bitmap.FromStream(i1)
                '使用bitmap類,和文件流物件,對實有的圖片初始化
            End While

            conn.Close()
            '關閉連結
            物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom


        End If
    End Sub


    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            ' Three keys go to the image lookup: column 1 of the clicked row in PA, its group code
            ' in PA1 and its part-number rule in PA2.
            PA = 物料清單_dgv.Item(1, e.RowIndex).Value.ToString  '取得目前關聯的資料庫資料

            PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value  '取得目前關聯的資料庫資料
            PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value  '取得目前關聯的資料庫資料

            '圖片診斷

            Call SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()

            Dim i2 As Byte()

            ' The two picture boxes get separate MemoryStreams because a GDI+ bitmap made by
            ' FromStream keeps reading its stream for as long as the image is alive.
            While dr.Read

                Dim i3() As Byte = {}

                Dim i1 As MemoryStream
                i2 = dr("圖檔")
                i1 = New MemoryStream(i2)
                物料圖_pb.Image = Bitmap.FromStream(i1)
                物料圖1_pb.Image = Bitmap.FromStream(New MemoryStream(i2))
            End While

            conn.Close()
            物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom

            ' The spec lookup fills KKK2 with the spec-library code, plus PA3 and PA4; with no
            ' row, these keep their values from the previous click.
            Call SQL_跨介面共用.SQL_建築物料請購單申請_物料規格讀取()

            If dr.Read Then
                KKK2 = dr("規格庫編號")
                PA3 = dr("規格庫抬頭指定")  '取得目前關聯資料庫資料
                PA4 = dr("群組碼")  '取得目前關聯資料庫資料

            End If

            conn.Close()

            '-----------------------規格庫抬頭自訂----------------------

            Call SQL_跨介面共用.SQL_規格庫抬頭讀取()

            ' The eight header labels A1 to A8 for this spec library are copied into AAA1 to AAA8;
            ' with no row, they keep earlier values.
            If dr.Read Then
                AAA1 = dr("A1")
                AAA2 = dr("A2")
                AAA3 = dr("A3")
                AAA4 = dr("A4")
                AAA5 = dr("A5")
                AAA6 = dr("A6")
                AAA7 = dr("A7")
                AAA8 = dr("A8")
            End If
            conn.Close()

            Dim ds_reg1 As New DataSet
            物料規格_dgv.DataSource = Nothing
            ds_reg1.Clear()
            '----設定datagridview的ColumnHeadersHeightSizeMode屬性為
            物料規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            物料規格_dgv.ColumnHeadersHeight = 25

            ' 禁止新增新列
            物料規格_dgv.AllowUserToAddRows = False
            物料規格_dgv.RowTemplate.Height = 20

            ' KKK2 picks one of six spec queries, SQLB03 to SQLB08, and the same code later picks
            ' the matching column layout.
            If KKK2 = "SQLB03" Then
                Call SQL_跨介面共用.SQL_物料規格_SQLB03()
            ElseIf KKK2 = "SQLB04" Then
                Call SQL_跨介面共用.SQL_物料規格_SQLB04()
            ElseIf KKK2 = "SQLB05" Then
                Call SQL_跨介面共用.SQL_物料規格_SQLB05()
            ElseIf KKK2 = "SQLB06" Then
                Call SQL_跨介面共用.SQL_物料規格_SQLB06()
            ElseIf KKK2 = "SQLB07" Then
                Call SQL_跨介面共用.SQL_物料規格_SQLB07()
            ElseIf KKK2 = "SQLB08" Then
                Call SQL_跨介面共用.SQL_物料規格_SQLB08()
            End If

            ' The fetched rows are bound through a fresh DataSet, and the grid is unbound first so
            ' the old table is released before the new one attaches.
            da.Fill(ds_reg1)
            物料規格_dgv.DataSource = ds_reg1.Tables(0)

            conn.Close()

            料號1_tb.Text = ""


            物料規格_dgv.Columns(0).Visible = False
            物料規格_dgv.Columns(1).Visible = False
            物料規格_dgv.Columns(3).Visible = False
            物料規格_dgv.Columns(2).Width = 17


            物料規格_dgv.Columns(12).Visible = False
            物料規格_dgv.Columns(13).Visible = False
            物料規格_dgv.Columns(14).Visible = False
            物料規格_dgv.Columns(15).Visible = False


            ' The code's last digit fixes how many spec columns from index 4 stay visible: SQLB03
            ' shows 4–6, and each step up adds one, up to 4–11 for SQLB08. The fill weights split
            ' roughly 640 evenly, e.g. 3×213, 4×160, 5×128, 6×about 107, 7×about 91, 8×80.
            If KKK2 = "SQLB03" Then
                物料規格_dgv.Columns(7).Visible = False
                物料規格_dgv.Columns(8).Visible = False
                物料規格_dgv.Columns(9).Visible = False
                物料規格_dgv.Columns(10).Visible = False
                物料規格_dgv.Columns(11).Visible = False
                物料規格_dgv.Columns(4).FillWeight = 213
                物料規格_dgv.Columns(5).FillWeight = 213
                物料規格_dgv.Columns(6).FillWeight = 214

            ElseIf KKK2 = "SQLB04" Then
                物料規格_dgv.Columns(7).Visible = True
                物料規格_dgv.Columns(8).Visible = False
                物料規格_dgv.Columns(9).Visible = False
                物料規格_dgv.Columns(10).Visible = False
                物料規格_dgv.Columns(11).Visible = False
                物料規格_dgv.Columns(4).FillWeight = 160
                物料規格_dgv.Columns(5).FillWeight = 160
                物料規格_dgv.Columns(6).FillWeight = 160
                物料規格_dgv.Columns(7).FillWeight = 160

            ElseIf KKK2 = "SQLB05" Then
                物料規格_dgv.Columns(7).Visible = True
                物料規格_dgv.Columns(8).Visible = True
                物料規格_dgv.Columns(9).Visible = False
                物料規格_dgv.Columns(10).Visible = False
                物料規格_dgv.Columns(11).Visible = False
                物料規格_dgv.Columns(4).FillWeight = 128
                物料規格_dgv.Columns(5).FillWeight = 128
                物料規格_dgv.Columns(6).FillWeight = 128
                物料規格_dgv.Columns(7).FillWeight = 128
                物料規格_dgv.Columns(8).FillWeight = 128

            ElseIf KKK2 = "SQLB06" Then
                物料規格_dgv.Columns(7).Visible = True
                物料規格_dgv.Columns(8).Visible = True
                物料規格_dgv.Columns(9).Visible = True
                物料規格_dgv.Columns(10).Visible = False
                物料規格_dgv.Columns(11).Visible = False
                物料規格_dgv.Columns(4).FillWeight = 106
                物料規格_dgv.Columns(5).FillWeight = 107
                物料規格_dgv.Columns(6).FillWeight = 106
                物料規格_dgv.Columns(7).FillWeight = 107
                物料規格_dgv.Columns(8).FillWeight = 106
                物料規格_dgv.Columns(9).FillWeight = 108

            ElseIf KKK2 = "SQLB07" Then
                物料規格_dgv.Columns(7).Visible = True
                物料規格_dgv.Columns(8).Visible = True
                物料規格_dgv.Columns(9).Visible = True
                物料規格_dgv.Columns(10).Visible = True
                物料規格_dgv.Columns(11).Visible = False
                物料規格_dgv.Columns(4).FillWeight = 91
                物料規格_dgv.Columns(5).FillWeight = 92
                物料規格_dgv.Columns(6).FillWeight = 91
                物料規格_dgv.Columns(7).FillWeight = 92
                物料規格_dgv.Columns(8).FillWeight = 91
                物料規格_dgv.Columns(9).FillWeight = 92
                物料規格_dgv.Columns(10).FillWeight = 91

            ElseIf KKK2 = "SQLB08" Then
                物料規格_dgv.Columns(7).Visible = True
                物料規格_dgv.Columns(8).Visible = True
                物料規格_dgv.Columns(9).Visible = True
                物料規格_dgv.Columns(10).Visible = True
                物料規格_dgv.Columns(11).Visible = True
                物料規格_dgv.Columns(4).FillWeight = 80
                物料規格_dgv.Columns(5).FillWeight = 80
                物料規格_dgv.Columns(6).FillWeight = 80
                物料規格_dgv.Columns(7).FillWeight = 80
                物料規格_dgv.Columns(8).FillWeight = 80
                物料規格_dgv.Columns(9).FillWeight = 80
                物料規格_dgv.Columns(10).FillWeight = 80
                物料規格_dgv.Columns(11).FillWeight = 80
            End If
            物料規格_dgv.PerformLayout()

            物料規格_dgv.EditMode = DataGridViewEditMode.EditOnEnter

            ' Columns 0 to 11 are locked; columns from 12 on stay editable and, with EditOnEnter,
            ' open for typing as soon as a cell is entered.
            For i = 0 To 11
                物料規格_dgv.Columns(i).ReadOnly = True
            Next

            ' Rows are numbered from 1 and each quantity reset to 0, so the check below always
            ' takes its last branch: IsNumeric(0) is true, Val is not above 0, so the quantity
            ' becomes "0" and Pilih is unticked.
            For j = 0 To 物料規格_dgv.Rows.Count - 1
                物料規格_dgv.Rows(j).Cells("No").Value = j + 1
                物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value = 0

                If Not IsNumeric(物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value) Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("欄位輸入必須為數值!!")
                    Else
                        MsgBox("Input bidang harus numerik!!")
                    End If
                ElseIf Val(物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value) > 0 Then
                    物料規格_dgv.Rows(j).Cells("Pilih").Value = True
                ElseIf Val(物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value) <= 0 Then
                    物料規格_dgv.Rows(j).Cells("申請數 Terapkan").Value = "0"
                    物料規格_dgv.Rows(j).Cells("Pilih").Value = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked coefficient row into its editors; the 係數 cell must be a number within
    ''' 係數_nup's range.
    ''' </summary>
    Private Sub 報價係數_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價係數_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            係數項目_cb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString  '取得目前關聯資料庫資料
            係數單位_cb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("單位").Value.ToString  '取得目前關聯資料庫資料
            係數_nup.Value = 報價係數_dgv.Rows(e.RowIndex).Cells("係數").Value    '取得目前關聯資料庫資料
            係數流水號_tb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString  '取得目前關聯資料庫資料
            係數合約號_tb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("合約號碼").Value.ToString  '取得目前關聯資料庫資料

        End If
    End Sub
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else

            料號1_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString   '取得目前關聯資料庫資料
            料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString   '取得目前關聯資料庫資料

            ' The part number in PA47 keys the purchase-price lookup.
            PA47 = 料號_tb.Text

            Call SQL_跨介面共用.SQL_採購單價查詢()

            ' The stored purchase date is split into its first four characters, characters 5–6 and
            ' its last two, and joined with slashes; the price is rounded to an integer and
            ' grouped, e.g. 12500 shows as "12,500". With no purchase record, the date is blanked
            ' and the price shown as "0".
            If dr.Read Then

                最後採購日_tb.Text = Strings.Left(dr("採購日"), 4) + "/" + Strings.Mid(dr("採購日"), 5, 2) + "/" + Strings.Right(dr("採購日"), 2)
                歷史單價_tb.Text = Format(CInt(dr("單價").ToString), "#,##0")

            Else
                最後採購日_tb.Text = ""
                歷史單價_tb.Text = "0"

            End If

        End If
    End Sub
    Private Sub 報價總表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else

            ' The clicked row index is kept in DGV位置1 for use outside this handler.
            DGV位置1.Value = e.RowIndex

            總表流水_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString  '取得目前關聯資料庫資料

            ITEM1_cb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString  '取得目前關聯資料庫資料
            單位_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString  '取得目前關聯資料庫資料

            備註_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("REMARKS").Value.ToString  '取得目前關聯資料庫資料
            內容_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString  '取得目前關聯資料庫資料
            選擇項_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString  '取得目前關聯資料庫資料

            合計項_cb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString  '取得目前關聯資料庫資料

            選擇項3_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString  '取得目前關聯資料庫資料

            ' Both controls were just given the same DESCRIPTION text, so they differ only when
            ' the combo did not take that text as assigned; in that case the combo is cleared.
            If 合計項_cb.Text = 內容_tb.Text Then
            Else
                合計項_cb.Text = ""
            End If


            ' The clicked cell is stored in DGV_X and DGV_Y. 選擇項_tb is then overwritten with the
            ' row index, replacing the 排序 value set above.
            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex
            選擇項_tb.Text = e.RowIndex  '取得目前關聯資料庫資料

            ' Only columns 4, 5 and 6 go further. In "寫入資料" mode, the cell's column and row go to
            ' X_3_tb and Y_3_tb; otherwise an empty (DBNull) cell is first set to 0 in the grid
            ' itself and its value is copied to 數值2_tb.
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Then
                If 目前選擇 = "寫入資料" Then
                    X_3_tb.Text = e.ColumnIndex
                    Y_3_tb.Text = e.RowIndex

                Else
                    If IsDBNull(報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    Else
                    End If
                    數值2_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value  '取得目前關聯資料庫資料

                End If
            Else
                Exit Sub
            End If

        End If
    End Sub

#End Region


End Class
