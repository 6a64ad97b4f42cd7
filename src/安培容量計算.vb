''' <summary>
''' Calculates ampacity in two parts: one set of controls handles insulated wires, and the controls
''' ending in 1 handle cables. In forward mode, a table ampacity looked up from the selections is
''' multiplied by an ambient-temperature correction factor. In reverse mode, a target ampacity is
''' divided by that factor, and wires or cables matching the derived value are listed in a grid.
''' Each lookup writes its inputs into the shared PA fields, calls an SQL_工程公式計算 routine and then
''' reads rows from dr, so the assignments must come before each call. Events chain: setting a
''' combo's list or text, or a textbox's text, raises further SelectedIndexChanged or TextChanged
''' handlers that recompute results.
''' </summary>
Public Class 安培容量計算
    ''' <summary>
    ''' Stays False while the Shown handler picks default selections, so 最高容許溫度_cb's handler only
    ''' fills the wire list then; once True, later changes also recompute.
    ''' </summary>
    Dim 開始計算 As Boolean
    ''' <summary>
    ''' Fills the reverse-mode wire grid from the PA1–PA4 values set by 安培容量反推. Unbinding first lets
    ''' the new table replace the old one, and new-row entry is turned off because the grid is only
    ''' for picking a row.
    ''' </summary>
    Private Sub Set_電線清單()
        Dim ds As New Data.DataSet
        Me.電線清單_dgv.DataSource = Nothing
        ds.Clear()
        Me.電線清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.電線清單_dgv.ColumnHeadersHeight = 25
        Me.電線清單_dgv.AllowUserToAddRows = False
        SQL_工程公式計算.SQL_電線清單()
        da.Fill(ds)
        Me.電線清單_dgv.DataSource = (ds.Tables(0))
        conn.Close()
    End Sub
    ''' <summary>
    ''' Cable counterpart of Set_電線清單, called after PA1–PA5 are set from the cable controls.
    ''' </summary>
    Private Sub Set_電纜清單()
        Dim ds As New Data.DataSet
        Me.電纜清單_dgv.DataSource = Nothing
        ds.Clear()
        Me.電纜清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.電纜清單_dgv.ColumnHeadersHeight = 25
        Me.電纜清單_dgv.AllowUserToAddRows = False
        ' Setting this Text raises 表定安培容量1_tb_TextChanged, which in reverse mode runs this method
        ' again.
        If 表定安培容量1_tb.Text = "" Then
            表定安培容量1_tb.Text = "0"
        End If
        ' The shown value may carry thousands separators ("1,075.27"); the query compares the plain number.
        PA3 = Replace(PA3, ",", "")
        SQL_工程公式計算.SQL_電纜清單()
        da.Fill(ds)
        Me.電纜清單_dgv.DataSource = (ds.Tables(0))
        conn.Close()
    End Sub
    Private Sub 安培容量計算_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' 最高容許溫度_cb is set first because its handler fills 電線_cb, which must have items before index 0
    ''' can be selected on it.
    ''' </summary>
    Private Sub 安培容量計算_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        開始計算 = False
        最高容許溫度_cb.SelectedIndex = 0
        周圍溫度_cb.SelectedIndex = 0
        電線_cb.SelectedIndex = 0
        施工方式_cb.SelectedIndex = 0
        額定電壓_cb.SelectedIndex = 0
        周圍溫度1_cb.Text = "30"
        開始計算 = True
    End Sub
    Private Sub 電線總類_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 電線清單_dgv.CellClick
        ' Header clicks report row -1 and have no data row to copy.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        線別_cb.Text = 電線清單_dgv.Item("線別", e.RowIndex).Value.ToString
        公稱截面積_cb.Text = 電線清單_dgv.Item("公稱截面積", e.RowIndex).Value.ToString
        根數直徑_cb.Text = 電線清單_dgv.Item("根數/直徑", e.RowIndex).Value.ToString
    End Sub
    ''' <summary>
    ''' Only the size is copied from a clicked cable row.
    ''' </summary>
    Private Sub 電纜清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 電纜清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        公稱截面積1_cb.Text = 電纜清單_dgv.Item("公稱截面積", e.RowIndex).Value.ToString
    End Sub
    Private Sub 最高容許溫度_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 最高容許溫度_cb.SelectedIndexChanged
        PA1 = 最高容許溫度_cb.Text
        SQL_工程公式計算.SQL_電線總類清單1()
        電線_cb.Items.Clear()
        ' Mid keeps the text from the third character on, up to 50 characters, so the first two
        ' characters of each stored name are left out of the list.
        Do While dr.Read()
            電線_cb.Items.Add(Mid(dr("絕緣電線種類"), 3, 50))
        Loop
        conn.Close()
        If 開始計算 Then
            ' Both branches fetch the correction factor the same way and differ only in the final
            ' recalculation.
            If 正向計算_ch.Checked Then
                PA9 = 周圍溫度_cb.Text
                SQL_工程公式計算.SQL_安培容量表基數4()
                If dr.Read Then
                    ' The factor column follows the rated temperature, so "75" reads column "75℃".
                    ' Any other text leaves 修正係數_tb unchanged.
                    If 最高容許溫度_cb.Text = "60" Then
                        修正係數_tb.Text = dr("60℃").ToString
                    ElseIf 最高容許溫度_cb.Text = "75" Then
                        修正係數_tb.Text = dr("75℃").ToString
                    ElseIf 最高容許溫度_cb.Text = "80" Then
                        修正係數_tb.Text = dr("80℃").ToString
                    ElseIf 最高容許溫度_cb.Text = "90" Then
                        修正係數_tb.Text = dr("90℃").ToString
                    End If
                End If
                計算安培數()

            Else
                PA9 = 周圍溫度_cb.Text
                SQL_工程公式計算.SQL_安培容量表基數4()
                If dr.Read Then
                    If 最高容許溫度_cb.Text = "60" Then
                        修正係數_tb.Text = dr("60℃").ToString
                    ElseIf 最高容許溫度_cb.Text = "75" Then
                        修正係數_tb.Text = dr("75℃").ToString
                    ElseIf 最高容許溫度_cb.Text = "80" Then
                        修正係數_tb.Text = dr("80℃").ToString
                    ElseIf 最高容許溫度_cb.Text = "90" Then
                        修正係數_tb.Text = dr("90℃").ToString
                    End If
                End If
                安培容量反推()
            End If
        End If
    End Sub

    Private Sub 配線方式_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 配線方式_cb.SelectedIndexChanged
        ' Conductor-count options depend on the wiring method, so the list is rebuilt, which drops
        ' the previous count, before recomputing.
        If 正向計算_ch.Checked Then
            PA9 = 配線方式_cb.Text
            SQL_工程公式計算.SQL_安培容量表基數3()
            導線數_cb.Items.Clear()
            Do While dr.Read()
                導線數_cb.Items.Add(dr("導線管內導線數"))
            Loop
            SQL_Module.conn.Close()
            計算安培數()
        Else
            PA9 = 配線方式_cb.Text
            SQL_工程公式計算.SQL_安培容量表基數3()
            導線數_cb.Items.Clear()
            Do While dr.Read()
                導線數_cb.Items.Add(dr("導線管內導線數"))
            Loop
            SQL_Module.conn.Close()
            安培容量反推()
        End If
    End Sub

    ''' <summary>
    ''' Both queries are keyed on the wire type in PA9: the first fills the size list, the second
    ''' the strand/diameter list.
    ''' </summary>
    Private Sub 線別_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 線別_cb.SelectedIndexChanged
        PA9 = 線別_cb.Text
        SQL_工程公式計算.SQL_安培容量表基數1()
        公稱截面積_cb.Items.Clear()
        Do While dr.Read()
            公稱截面積_cb.Items.Add(dr("公稱截面積"))
        Loop
        SQL_Module.conn.Close()
        SQL_工程公式計算.SQL_安培容量表基數2()
        根數直徑_cb.Items.Clear()
        Do While dr.Read()
            根數直徑_cb.Items.Add(dr("根數/直徑"))
        Loop
        SQL_Module.conn.Close()
        ' Only forward mode recomputes; in reverse mode the wire type comes from the grid, not
        ' from this input.
        If 正向計算_ch.Checked Then
            計算安培數()
        Else
        End If
    End Sub

    ''' <summary>
    ''' A new factor raises 修正係數_tb_TextChanged, which updates the result in either mode; forward
    ''' mode also refreshes the table value.
    ''' </summary>
    Private Sub 周圍溫度_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 周圍溫度_cb.SelectedIndexChanged
        PA9 = 周圍溫度_cb.Text
        SQL_工程公式計算.SQL_安培容量表基數4()
        If dr.Read Then
            If 最高容許溫度_cb.Text = "60" Then
                修正係數_tb.Text = dr("60℃").ToString
            ElseIf 最高容許溫度_cb.Text = "75" Then
                修正係數_tb.Text = dr("75℃").ToString
            ElseIf 最高容許溫度_cb.Text = "80" Then
                修正係數_tb.Text = dr("80℃").ToString
            ElseIf 最高容許溫度_cb.Text = "90" Then
                修正係數_tb.Text = dr("90℃").ToString
            End If
        End If
        If 正向計算_ch.Checked Then
            計算安培數()
        Else
        End If
    End Sub
    Private Sub 根數直徑_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 根數直徑_cb.SelectedIndexChanged
        ' The strand/diameter choice determines the nominal size, which is looked up and shown.
        PA9 = 根數直徑_cb.Text
        SQL_工程公式計算.SQL_安培容量表基數5()
        If dr.Read Then
            公稱截面積_cb.Text = dr("公稱截面積").ToString
        End If
        If 正向計算_ch.Checked Then
            計算安培數()
        Else
        End If
    End Sub

    Private Sub 導線數_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 導線數_cb.SelectedIndexChanged
        If 正向計算_ch.Checked Then
            計算安培數()
        Else
            安培容量反推()
        End If
    End Sub

    ''' <summary>
    ''' Shows the first matching row's 安培容量, or blank if no row matches. Setting the text raises
    ''' 表定安培容量_tb_TextChanged, which derives the corrected ampacity; a blank value makes that
    ''' handler clear the result.
    ''' </summary>
    Private Sub 計算安培數()
        PA1 = 配線方式_cb.Text
        PA2 = 線別_cb.Text
        PA3 = 根數直徑_cb.Text
        PA4 = 最高容許溫度_cb.Text
        PA5 = 導線數_cb.Text
        SQL_工程公式計算.SQL_安培容量表基數6()
        If dr.Read Then
            表定安培容量_tb.Text = dr("安培容量").ToString
        Else
            表定安培容量_tb.Text = ""
        End If
    End Sub
    Private Sub 表定安培容量_tb_TextChanged(sender As Object, e As EventArgs) Handles 表定安培容量_tb.TextChanged
        If 正向計算_ch.Checked Then
            If IsNumeric(表定安培容量_tb.Text) And IsNumeric(修正係數_tb.Text) Then
                ' A factor of exactly "0" is treated as no correction, and the table value is
                ' copied. Otherwise, 100 × 0.82 gives "82.0", and 1200 × 0.91 gives "1,092.0".
                If 修正係數_tb.Text = "0" Then
                    安培容量_tb.Text = 表定安培容量_tb.Text
                Else
                    安培容量_tb.Text = Format(CInt(表定安培容量_tb.Text) * 修正係數_tb.Text, "#,##0.0")
                End If
            Else
                安培容量_tb.Text = ""
            End If
        Else

        End If

    End Sub


    Private Sub 修正係數_tb_TextChanged(sender As Object, e As EventArgs) Handles 修正係數_tb.TextChanged
        If 正向計算_ch.Checked Then
            If IsNumeric(表定安培容量_tb.Text) And IsNumeric(修正係數_tb.Text) Then
                If 修正係數_tb.Text = "0" Then
                    安培容量_tb.Text = 表定安培容量_tb.Text
                Else
                    安培容量_tb.Text = Format(CInt(表定安培容量_tb.Text) * 修正係數_tb.Text, "#,##0.0")
                End If

            Else
                安培容量_tb.Text = ""
            End If
        Else
            ' Reverse mode divides instead: 82 / 0.82 gives 100. CInt rounds to a whole number, so
            ' 82 / 0.88 ≈ 93.18 becomes 93.
            If IsNumeric(安培容量_tb.Text) And IsNumeric(修正係數_tb.Text) Then
                If 修正係數_tb.Text = "0" Then
                    表定安培容量_tb.Text = 安培容量_tb.Text
                Else
                    表定安培容量_tb.Text = CInt(CInt(安培容量_tb.Text) / 修正係數_tb.Text)
                End If

            Else
                安培容量_tb.Text = ""
            End If
        End If

    End Sub


    ''' <summary>
    ''' The Click handlers keep the two boxes mutually exclusive. The red labels are exactly the
    ''' five inputs 計算安培數 reads.
    ''' </summary>
    Private Sub 正向計算_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 正向計算_ch.Click
        正向計算_ch.Checked = True
        反向計算_ch.Checked = False
        最高容許溫度_lb.ForeColor = Color.Red
        線別_lb.ForeColor = Color.Red
        配線方式_lb.ForeColor = Color.Red
        導線數_lb.ForeColor = Color.Red
        根數直徑_lb.ForeColor = Color.Red
        表定安培容量_lb.Text = "表定安培容量"
    End Sub

    ''' <summary>
    ''' Reverse mode reads only 配線方式, 最高容許溫度 and 導線數, which stay red; 線別 and 根數直徑 turn black because
    ''' they come from the grid.
    ''' </summary>
    Private Sub 反向計算_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 反向計算_ch.Click
        正向計算_ch.Checked = False
        反向計算_ch.Checked = True
        最高容許溫度_lb.ForeColor = Color.Red
        線別_lb.ForeColor = Color.Black
        配線方式_lb.ForeColor = Color.Red
        導線數_lb.ForeColor = Color.Red
        根數直徑_lb.ForeColor = Color.Black
        表定安培容量_lb.Text = "推算安培容量"
    End Sub
    Private Sub 安培容量反推()
        ' Setting "0" raises 安培容量_tb_TextChanged, which in reverse mode runs this method again
        ' with "0" before this call goes on.
        If 安培容量_tb.Text = "" Then
            安培容量_tb.Text = "0"
        End If
        ' Non-numeric input stops here, before the CInt conversion and the division.
        If Not IsNumeric(安培容量_tb.Text) Then
            Exit Sub
        End If
        If 修正係數_tb.Text = "0" Then
            表定安培容量_tb.Text = 安培容量_tb.Text
        Else
            表定安培容量_tb.Text = CInt(CInt(安培容量_tb.Text) / 修正係數_tb.Text)
        End If
        ' PA3 carries the derived table ampacity, already rounded to a whole number, into the
        ' wire-list query.
        PA1 = 配線方式_cb.Text
        PA2 = 最高容許溫度_cb.Text
        PA3 = 表定安培容量_tb.Text
        PA4 = 導線數_cb.Text
        Set_電線清單()
    End Sub

    Private Sub 安培容量_tb_TextChanged(sender As Object, e As EventArgs) Handles 安培容量_tb.TextChanged
        ' In forward mode this box is an output, so its changes trigger nothing.
        If 正向計算_ch.Checked Then

        Else
            安培容量反推()
        End If
    End Sub

    ''' <summary>
    ''' Same exclusive pairing for the cable side; the size label is red only in forward mode, where
    ''' it feeds the lookup.
    ''' </summary>
    Private Sub 正向計算1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 正向計算1_ch.Click
        正向計算1_ch.Checked = True
        反向計算1_ch.Checked = False
        表定安培容量1_lb.Text = "表定安培容量"
        公稱截面積1_lb.ForeColor = Color.Red
    End Sub

    Private Sub 反向計算1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 反向計算1_ch.Click
        正向計算1_ch.Checked = False
        反向計算1_ch.Checked = True
        表定安培容量1_lb.Text = "推算安培容量"
        公稱截面積1_lb.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Refills the cable materials for the installation method, then reads the ambient factor:
    ''' "地下管路敷設" or "直埋敷設" uses column 地下敷設, and any other method uses 暗渠空架.
    ''' </summary>
    Private Sub 施工方式_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 施工方式_cb.SelectedIndexChanged
        PA9 = 施工方式_cb.Text
        SQL_工程公式計算.SQL_電纜安培容量表基數1()
        電纜_cb.Items.Clear()
        Do While dr.Read()
            電纜_cb.Items.Add(dr("材質"))
        Loop
        SQL_Module.conn.Close()
        PA9 = 周圍溫度1_cb.Text
        SQL_工程公式計算.SQL_電纜安培容量表基數5()
        If dr.Read Then
            If 施工方式_cb.Text = "地下管路敷設" Or 施工方式_cb.Text = "直埋敷設" Then
                修正係數1_tb.Text = dr("地下敷設").ToString
            Else
                修正係數1_tb.Text = dr("暗渠空架").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the run/core-count list, then the size list, which is also filtered by rated
    ''' voltage through PA7.
    ''' </summary>
    Private Sub 電纜_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 電纜_cb.SelectedIndexChanged
        PA9 = 施工方式_cb.Text
        PA8 = 電纜_cb.Text
        SQL_工程公式計算.SQL_電纜安培容量表基數2()
        管路_心數_cb.Items.Clear()
        Do While dr.Read()
            管路_心數_cb.Items.Add(dr("管路數/心數"))
        Loop
        SQL_Module.conn.Close()
        PA9 = 施工方式_cb.Text
        PA8 = 電纜_cb.Text
        PA7 = 額定電壓_cb.Text
        SQL_工程公式計算.SQL_電纜安培容量表基數3()
        公稱截面積1_cb.Items.Clear()
        Do While dr.Read()
            公稱截面積1_cb.Items.Add(dr("公稱截面積"))
        Loop
        SQL_Module.conn.Close()

    End Sub

    Private Sub 額定電壓_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 額定電壓_cb.SelectedIndexChanged
        PA9 = 施工方式_cb.Text
        PA8 = 電纜_cb.Text
        PA7 = 額定電壓_cb.Text
        ' Forward mode clears the table value so one from the previous voltage isn't kept; its
        ' TextChanged handler then shows "0".
        If 正向計算1_ch.Checked Then
            表定安培容量1_tb.Text = ""
        End If
        SQL_工程公式計算.SQL_電纜安培容量表基數3()
        公稱截面積1_cb.Items.Clear()
        Do While dr.Read()
            公稱截面積1_cb.Items.Add(dr("公稱截面積"))
        Loop
        SQL_Module.conn.Close()
        If 正向計算1_ch.Checked Then

        Else
            PA1 = 施工方式_cb.Text
            PA2 = 電纜_cb.Text
            PA3 = 表定安培容量1_tb.Text
            PA4 = 額定電壓_cb.Text
            PA5 = 管路_心數_cb.Text
            Set_電纜清單()
        End If

    End Sub

    Private Sub 公稱截面積1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 公稱截面積1_cb.SelectedIndexChanged
        If 正向計算1_ch.Checked Then
            ' A lookup needs a run/core count; if the query returns no row, the previous table
            ' value stays.
            If 管路_心數_cb.Text = "" Then
                表定安培容量1_tb.Text = ""
            Else
                PA9 = 施工方式_cb.Text
                PA8 = 電纜_cb.Text
                PA7 = 額定電壓_cb.Text
                PA6 = 公稱截面積1_cb.Text
                PA5 = 管路_心數_cb.Text
                SQL_工程公式計算.SQL_電纜安培容量表基數4()
                If dr.Read Then
                    表定安培容量1_tb.Text = dr("安培容量").ToString
                End If
            End If
        Else
        End If

    End Sub

    Private Sub 周圍溫度1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 周圍溫度1_cb.SelectedIndexChanged
        PA9 = 周圍溫度1_cb.Text
        SQL_工程公式計算.SQL_電纜安培容量表基數5()
        If dr.Read Then
            If 施工方式_cb.Text = "地下管路敷設" Or 施工方式_cb.Text = "直埋敷設" Then
                修正係數1_tb.Text = dr("地下敷設").ToString
            Else
                修正係數1_tb.Text = dr("暗渠空架").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' CInt rounds the table value to a whole number before multiplying: 400 × 0.93 gives "372.00".
    ''' </summary>
    Private Sub 表定安培容量1_tb_TextChanged(sender As Object, e As EventArgs) Handles 表定安培容量1_tb.TextChanged
        If 正向計算1_ch.Checked Then
            If 表定安培容量1_tb.Text <> "" And 修正係數1_tb.Text <> "" Then
                安培容量1_tb.Text = Format(CInt(表定安培容量1_tb.Text) * 修正係數1_tb.Text, "#,##0.00")
            Else
                安培容量1_tb.Text = "0"
            End If
        Else
            ' In reverse mode this value came from a division, so a change relists matching
            ' cables.
            PA1 = 施工方式_cb.Text
            PA2 = 電纜_cb.Text
            PA3 = 表定安培容量1_tb.Text
            PA4 = 額定電壓_cb.Text
            PA5 = 管路_心數_cb.Text
            Set_電纜清單()
        End If
    End Sub

    Private Sub 修正係數1_tb_TextChanged(sender As Object, e As EventArgs) Handles 修正係數1_tb.TextChanged
        If 正向計算1_ch.Checked Then
            If 表定安培容量1_tb.Text <> "" And 修正係數1_tb.Text <> "" Then
                安培容量1_tb.Text = Format(CInt(表定安培容量1_tb.Text) * 修正係數1_tb.Text, "#,##0.00")
            Else
                安培容量1_tb.Text = "0"
            End If
        Else
            ' Reverse mode divides: 500 / 0.8 gives "625.00". That text change then raises
            ' 表定安培容量1_tb_TextChanged, which relists cables.
            If 修正係數1_tb.Text <> "" And 安培容量1_tb.Text <> "" Then
                表定安培容量1_tb.Text = Format(CInt(安培容量1_tb.Text) / 修正係數1_tb.Text, "#,##0.00")
            Else
                安培容量1_tb.Text = "0"
            End If
        End If
    End Sub

    Private Sub 安培容量1_tb_TextChanged(sender As Object, e As EventArgs) Handles 安培容量1_tb.TextChanged
        If 正向計算1_ch.Checked Then

        Else
            ' CInt rounds the target before dividing, so "1000.6" is treated as 1001.
            If 修正係數1_tb.Text <> "" And IsNumeric(安培容量1_tb.Text) Then
                表定安培容量1_tb.Text = Format(CInt(安培容量1_tb.Text) / 修正係數1_tb.Text, "#,##0.00")
            ElseIf 修正係數1_tb.Text = "" Or 安培容量1_tb.Text = "" Then
                安培容量1_tb.Text = "0"
            End If
        End If
    End Sub

    Private Sub 管路_心數_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 管路_心數_cb.SelectedIndexChanged
        ' Only reverse mode uses the run/core count here, to relist cables; forward mode reads it
        ' when a size is chosen.
        If 正向計算1_ch.Checked Then

        Else
            PA1 = 施工方式_cb.Text
            PA2 = 電纜_cb.Text
            PA3 = 表定安培容量1_tb.Text
            PA4 = 額定電壓_cb.Text
            PA5 = 管路_心數_cb.Text
            Set_電纜清單()
        End If
    End Sub

End Class
