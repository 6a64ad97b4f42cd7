''' <summary>
''' Lets the user pick one of three storage tiers (headquarters, area, construction site) and
''' records the choice as a code from "1" to "3" in nine shared 倉儲倉級 variables. The three checkboxes
''' act as one exclusive group: each click handler checks its own box, clears the other two and
''' writes its code. The confirm button closes the form only once a tier is checked, so the codes
''' stay set after the form closes.
''' </summary>
Public Class 倉儲分區選擇

    Private Sub 倉儲分區選擇_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 倉儲分區選擇_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Any language value other than these three leaves the designer's checkbox text unchanged.
        If 系統語言 = "繁體中文" Then
            總部_cb.Text = "總部"
            區域_cb.Text = "區域"
            工地_cb.Text = "工地"
        ElseIf 系統語言 = "English" Then
            總部_cb.Text = "Headquarters"
            區域_cb.Text = "Area"
            工地_cb.Text = "Construction Site"
        ElseIf 系統語言 = "Indonesian" Then
            總部_cb.Text = "Markas Besar"
            區域_cb.Text = "Daerah"
            工地_cb.Text = "Lokasi Konstruksi"
        End If
    End Sub

    ''' <summary>
    ''' This runs on Click, not CheckedChanged, so setting Checked here does not call the handler
    ''' again. Setting True outright keeps a box checked even when the click would have unchecked
    ''' it.
    ''' </summary>
    Private Sub 總部_cb_CheckedChanged(sender As Object, e As EventArgs) Handles 總部_cb.Click
        總部_cb.Checked = True
        區域_cb.Checked = False
        工地_cb.Checked = False
        倉儲倉級2 = "1"
        倉儲倉級1 = "1"
        倉儲倉級3 = "1"
        倉儲倉級4 = "1"
        倉儲倉級5 = "1"
        倉儲倉級6 = "1"
        倉儲倉級7 = "1"
        倉儲倉級8 = "1"
        倉儲倉級9 = "1"
    End Sub

    Private Sub 區域_cb_CheckedChanged(sender As Object, e As EventArgs) Handles 區域_cb.Click
        總部_cb.Checked = False
        區域_cb.Checked = True
        工地_cb.Checked = False
        倉儲倉級2 = "2"
        倉儲倉級1 = "2"
        倉儲倉級3 = "2"
        倉儲倉級4 = "2"
        倉儲倉級5 = "2"
        倉儲倉級6 = "2"
        倉儲倉級7 = "2"
        倉儲倉級8 = "2"
        倉儲倉級9 = "2"
    End Sub

    Private Sub 工地_cb_CheckedChanged(sender As Object, e As EventArgs) Handles 工地_cb.Click
        總部_cb.Checked = False
        區域_cb.Checked = False
        工地_cb.Checked = True
        倉儲倉級2 = "3"
        倉儲倉級1 = "3"
        倉儲倉級3 = "3"
        倉儲倉級4 = "3"
        倉儲倉級5 = "3"
        倉儲倉級6 = "3"
        倉儲倉級7 = "3"
        倉儲倉級8 = "3"
        倉儲倉級9 = "3"
    End Sub

    Private Sub 確認_bt_Click(sender As Object, e As EventArgs) Handles 確認_bt.Click
        ' If no box is checked and the language is not one of the three listed, no message appears
        ' and the form simply stays open.
        If 總部_cb.Checked = False And 區域_cb.Checked = False And 工地_cb.Checked = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇倉儲層級!!")
            ElseIf 系統語言 = "English" Then
                MsgBox("Please select a storage tier first!!")
            ElseIf 系統語言 = "Indonesian" Then
                MsgBox("Silakan pilih tingkat penyimpanan terlebih dahulu!!")
            End If
        Else
            Me.Close()
        End If
    End Sub
End Class
