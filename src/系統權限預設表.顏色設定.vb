' Drives display and editing on the permission-defaults form. Painting 清單1_dgv underlines rows
' whose second column is "02" and otherwise colors rows by 級別. Clicking a row records its 職稱 and
' loads that row's CC flags from 清單_dgv into the numbered check boxes, which 修改_bt saves for two
' tables before reloading the list. The spacing check boxes form one exclusive choice, saved
' before both lists reload.
Partial Public Class 系統權限預設表
    Inherits Form

#Region "SizeChanged"
    Private Sub 系統權限預設表_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        SQL_Module.MyModule1.清單字體大小調整()
        清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CSng(HX_VALMELOR_ERP_SYS.字體_NUD.Value))
        清單1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CSng(HX_VALMELOR_ERP_SYS.字體_NUD.Value))

    End Sub
#End Region

#Region "顏色設定"
    Private Sub 職稱_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 清單1_dgv.RowPostPaint

        Using pen As New Pen(Color.Blue, 2)

        ' The row at the last index gets neither the line nor the recoloring pass, and Exit Sub
        ' inside Using still disposes the pen.
        If e.RowIndex = 清單1_dgv.Rows.Count - 1 Then Exit Sub

        If 清單1_dgv.Item(1, e.RowIndex).Value.ToString = "02" Then
            Dim rowstart As Integer = If(清單1_dgv.RowHeadersVisible, 清單1_dgv.RowHeadersWidth, 0)
            Dim height As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' With 41-pixel row headers, 300 pixels of visible columns and a 50-pixel horizontal
            ' scroll, the line ends at x = 291.
            Dim width As Integer = rowstart + 清單1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單1_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(pen, rowstart, height, width, height)
        Else

            ' Recolors every row each time a non-"02" row paints; 04 and 05 share LightBlue, and
            ' other codes keep their current color.
            For i As Integer = 0 To 清單1_dgv.Rows.Count - 1
                If 清單1_dgv.Rows(i).Cells("級別").Value.ToString = "01" Then
                    清單1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                ElseIf 清單1_dgv.Rows(i).Cells("級別").Value.ToString = "02" Then
                    清單1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                ElseIf 清單1_dgv.Rows(i).Cells("級別").Value.ToString = "03" Then
                    清單1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 清單1_dgv.Rows(i).Cells("級別").Value.ToString = "04" Then
                    清單1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
                ElseIf 清單1_dgv.Rows(i).Cells("級別").Value.ToString = "05" Then
                    清單1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
                End If
            Next

        End If

        End Using

    End Sub
#End Region

#Region "清單1_dgv_CellClick"
    Private Sub 清單1_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_dgv.CellClick

        If e.RowIndex = -1 Then Exit Sub
        職稱 = 清單1_dgv.Rows(e.RowIndex).Cells("職稱").Value

        For i As Integer = 1 To 權限數量
            ' Two-digit suffix for the CC column: i = 7 gives "07" and i = 12 gives "12".
            If i < 10 Then : HH = "0" & i
            ElseIf i >= 10 Then : HH = i
            End If
            Dim checkB As CheckBox = Controls.Find("CheckBox" & i.ToString, True)(0)
            ' Reads 清單_dgv at the row index clicked in 清單1_dgv, so both grids must list their rows
            ' in the same order.
            checkB.Checked = 清單_dgv.Rows(e.RowIndex).Cells("CC" & HH).Value
        Next

    End Sub
#End Region

#Region "修改_bt"
    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click

        PA10 = 職稱
        PA = "系統權限預設表"
        ' Runs the same update twice, with PA naming first the defaults table and then the user
        ' permission table; PA is cleared afterwards.
        SQL_系統權限預設表修改()
        PA = "使用者權限管理表"
        SQL_系統權限預設表修改()

        PA = ""

        Set_權限清單()

        If 系統語言 = "繁體中文" Then : MsgBox("存檔完成!!")
        Else : MsgBox("Arsip selesai!!")
        End If

    End Sub
#End Region

#Region "清單間距設定_1"
    ''' <summary>
    ''' Bound to Click, so setting Checked in the code below does not run it again.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False
        SQL_Module.MyModule1.間距設定存檔_1()
        Set_權限清單()
        Set_權限清單1()

    End Sub

    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        SQL_Module.MyModule1.間距設定存檔_2()
        Set_權限清單()
        Set_權限清單1()
    End Sub

    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True
        SQL_Module.MyModule1.間距設定存檔_3()
        Set_權限清單()
        Set_權限清單1()
    End Sub
#End Region

End Class
