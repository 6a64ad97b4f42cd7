' Turns keyboard input on the quotation form into clicks on its on-screen buttons, and handles
' clicks in its contract, quotation-detail and BOM grids. The key handler picks one of two
' calculator button sets by whether tab 0 or any other tab is selected. It acts on calculator keys
' only when that tab's keyboard-lock checkbox is ticked; F1 toggles that checkbox and Ctrl+S
' clicks the current tab's save button. The grid handlers copy values from the clicked row into
' textboxes or the shared fields PA and PA2, then call argument-less routines. Both part-picture
' handlers read image bytes through the shared reader dr and close the shared connection conn
' afterwards.
Imports System.Data.SqlClient



Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch tests TabControl1.SelectedIndex against 0 only, so tabs 1, 2 and beyond all
    ''' share the second set of save, lock and calculator controls.
    ''' </summary>
    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+S saves the summary on tab 0 and the detail sheet on any other tab. S is not in the
        ' calculator cases below, so this key never also types into the calculator.
        If e.Control = True And e.KeyCode = Keys.S Then
            If TabControl1.SelectedIndex = 0 Then
                報價總表存檔_bt.PerformClick()
            ElseIf TabControl1.SelectedIndex <> &H0 Then
                報價明細表存檔_bt.PerformClick()
            End If
        End If
        ' F1 flips the lock checkbox of the current tab. Because this runs before the dispatch
        ' below, the new state takes effect from the next key on; F1 itself matches no calculator
        ' case.
        If e.KeyCode = Keys.F1 Then
            If TabControl1.SelectedIndex = 0 Then
                If 鍵盤鎖定1_ch.Checked = True Then
                    鍵盤鎖定1_ch.Checked = False
                Else
                    鍵盤鎖定1_ch.Checked = True
                End If
            ElseIf TabControl1.SelectedIndex <> &H0 Then
                If 鍵盤鎖定2_ch.Checked = True Then
                    鍵盤鎖定2_ch.Checked = False
                Else
                    鍵盤鎖定2_ch.Checked = True
                End If
            End If
        End If

        ' Calculator keys are ignored unless the current tab's lock box is checked. Only KeyCode
        ' is compared, so Ctrl+1 or Shift+1 still clicks the 1 button.
        If TabControl1.SelectedIndex = &H0 Then
            If 鍵盤鎖定1_ch.Checked = True Then

                ' Top-row digits and numpad keys map to the same button; for example, both D7 and
                ' NumPad7 click A7_bt.
                Select Case e.KeyCode
                    Case Keys.D1, Keys.NumPad1
                        ' Each case focuses the target button and raises its Click handler through
                        ' PerformClick. It then returns focus to the equals button, so the same
                        ' button holds focus after any mapped key.
                        Me.ActiveControl = A1_bt
                        A1_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D2, Keys.NumPad2
                        Me.ActiveControl = A2_bt
                        A2_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D3, Keys.NumPad3
                        Me.ActiveControl = A3_bt
                        A3_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D4, Keys.NumPad4
                        Me.ActiveControl = A4_bt
                        A4_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D5, Keys.NumPad5
                        Me.ActiveControl = A5_bt
                        A5_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D6, Keys.NumPad6
                        Me.ActiveControl = A6_bt
                        A6_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D7, Keys.NumPad7
                        Me.ActiveControl = A7_bt
                        A7_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D8, Keys.NumPad8
                        Me.ActiveControl = A8_bt
                        A8_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D9, Keys.NumPad9
                        Me.ActiveControl = A9_bt
                        A9_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.D0, Keys.NumPad0
                        Me.ActiveControl = A0_bt
                        A0_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Both the numpad decimal key and the main-keyboard period enter the decimal
                    ' point.
                    Case Keys.Decimal, Keys.OemPeriod
                        Me.ActiveControl = 小數點_bt
                        小數點_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Delete and Back both click the backspace button, so there is no separate
                    ' forward delete.
                    Case Keys.Delete
                        Me.ActiveControl = 倒退_bt
                        倒退_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Multiply
                        Me.ActiveControl = 乘_bt
                        乘_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Subtract, Keys.OemMinus
                        Me.ActiveControl = 減_bt
                        減_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Oemplus is the =/+ key whatever the Shift state, so pressing = on the main
                    ' keyboard adds rather than evaluates. Enter is the key that produces a
                    ' result.
                    Case Keys.Add, Keys.Oemplus
                        Me.ActiveControl = 加_bt
                        加_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Divide, Keys.OemQuestion 'Shift+/=?
                        Me.ActiveControl = 除_bt
                        除_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    Case Keys.Back
                        Me.ActiveControl = 倒退_bt
                        倒退_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                    ' Enter clicks equals. Focus is set to the equals button both before and after
                    ' the click, so it stays there.
                    Case Keys.Enter
                        Me.ActiveControl = 等於_bt
                        等於_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()

                    ' Escape clicks the clear button and, like every other case, leaves focus on
                    ' equals.
                    Case Keys.Escape
                        Me.ActiveControl = 清除_bt
                        清除_bt.PerformClick()
                        Me.ActiveControl = 等於_bt
                        等於_bt.Focus()
                End Select
            End If
        ElseIf TabControl1.SelectedIndex <> &H0 Then
            ' The second tab reuses the digit buttons A0_bt to A9_bt. It has its own decimal,
            ' backspace, operator, equals and clear buttons, the ones suffixed 1.
            If 鍵盤鎖定2_ch.Checked = True Then
                Select Case e.KeyCode
                    Case Keys.D1, Keys.NumPad1
                        Me.ActiveControl = A1_bt
                        A1_bt.PerformClick()
                        ' On this tab focus returns to 等於1_bt, the second tab's equals button,
                        ' rather than 等於_bt.
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D2, Keys.NumPad2
                        Me.ActiveControl = A2_bt
                        A2_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D3, Keys.NumPad3
                        Me.ActiveControl = A3_bt
                        A3_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D4, Keys.NumPad4
                        Me.ActiveControl = A4_bt
                        A4_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D5, Keys.NumPad5
                        Me.ActiveControl = A5_bt
                        A5_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D6, Keys.NumPad6
                        Me.ActiveControl = A6_bt
                        A6_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D7, Keys.NumPad7
                        Me.ActiveControl = A7_bt
                        A7_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D8, Keys.NumPad8
                        Me.ActiveControl = A8_bt
                        A8_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D9, Keys.NumPad9
                        Me.ActiveControl = A9_bt
                        A9_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.D0, Keys.NumPad0
                        Me.ActiveControl = A0_bt
                        A0_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Decimal, Keys.OemPeriod
                        Me.ActiveControl = 小數點1_bt
                        小數點1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Delete
                        Me.ActiveControl = 倒退1_bt
                        倒退1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Multiply
                        Me.ActiveControl = 乘1_bt
                        乘1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Subtract, Keys.OemMinus
                        Me.ActiveControl = 減1_bt
                        減1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Add, Keys.Oemplus
                        Me.ActiveControl = 加1_bt
                        加1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Divide, Keys.OemQuestion 'Shift+/=?
                        Me.ActiveControl = 除1_bt
                        除1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Back
                        Me.ActiveControl = 倒退1_bt
                        倒退1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                    Case Keys.Enter
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()

                    Case Keys.Escape
                        Me.ActiveControl = 清除1_bt
                        清除1_bt.PerformClick()
                        Me.ActiveControl = 等於1_bt
                        等於1_bt.Focus()
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wired to CellClick, so a click anywhere in a data row, not only on cell content, does the
    ''' work. The work is toggling the row's 選擇 flag, showing the part picture and recolouring the
    ''' grid. Header clicks (row -1) are ignored.
    ''' </summary>
    Private Sub 報價明細表2_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表2_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' Toggles the 選擇 value, so clicking the same row twice returns it to its first state.
        If 報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = True Then
            報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = False
        Else
            報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = True
        End If
        物料圖1_pb.Image = Nothing

        ' The picture box was cleared just above, so a row whose 料號原則 is empty leaves it blank
        ' instead of showing the previous row's image.
        If 報價明細表2_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString <> "" Then
            ' PA2 is assigned before SQL_物料圖庫_圖檔讀取一 runs, so the value is in place when the call
            ' happens; the call itself passes no arguments.
            PA2 = 報價明細表2_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
            SQL_物料圖庫_圖檔讀取一()
            ' Each returned row's 圖檔 bytes are decoded into a new Bitmap. With several matches the
            ' last one is shown, and with none the box stays empty.
            While dr.Read()
                Dim img2 As Byte() = New Byte() {}
                img2 = DirectCast(dr("圖檔"), Byte())
                Dim stream As New System.IO.MemoryStream(img2)
                物料圖1_pb.Image = System.Drawing.Bitmap.FromStream(stream)
            End While
            ' conn is closed once the reader loop has consumed every image row.
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If

        ' Runs over every row, not just the clicked one. A QTY that is DBNull or 0 gets white
        ' text, and any other value gets black; for example, QTY 0 is white and QTY 3 is black.
        For 計算列數 As Integer = 0 To 報價明細表2_dgv.Rows.Count - 1 Step 1 ' 設定顏色用
            If IsDBNull(報價明細表2_dgv.Rows(計算列數).Cells("QTY").Value) Then
                報價明細表2_dgv.Rows(計算列數).Cells("QTY").Style.ForeColor = Color.White
            Else
                If 報價明細表2_dgv.Rows(計算列數).Cells("QTY").Value = 0 Then
                    報價明細表2_dgv.Rows(計算列數).Cells("QTY").Style.ForeColor = Color.White
                Else
                    報價明細表2_dgv.Rows(計算列數).Cells("QTY").Style.ForeColor = Color.Black
                End If
            End If
        Next

        ' Runs last, so the background reflects the toggle made at the start: LightGreen when 選擇
        ' is True, White otherwise.
        If 報價明細表2_dgv.Rows(e.RowIndex).Cells("選擇").Value = True Then
            報價明細表2_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
        Else
            報價明細表2_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
        End If

    End Sub
    ''' <summary>
    ''' Header clicks (row -1) are ignored; for a data row, the row's 合約編號 is copied into 合約編號_1_tb.
    ''' </summary>
    Private Sub 合約1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約1_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        合約編號_1_tb.Text = 合約1_dgv.Rows(e.RowIndex).Cells("合約編號").Value
        ' 合約編號_1_tb is already filled when this argument-less routine runs.
        Call Set_合約報價明細表1()
        ' When 放大 is True, the 縮放2_bt click handler is run as if the button were pressed.
        If 放大 = True Then
            縮放2_bt.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Copies the clicked row's 項目 and 流水號 cells into textboxes, using .ToString to turn the cell
    ''' values into text.
    ''' </summary>
    Private Sub BOM表控制_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表控制_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        主項目_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
        項目流水_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        ' PA takes the 流水號 text just shown, and is set before Set_BOM表明細, which is called with no
        ' arguments.
        PA = 項目流水_tb.Text
        Call Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Shows the part picture for the clicked BOM detail row. It uses the same image lookup as the
    ''' quotation-detail grid but does not toggle or recolour anything.
    ''' </summary>
    Private Sub BOM表明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表明細_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        物料圖1_pb.Image = Nothing

        ' The picture was cleared above, so an empty 料號原則 exits and leaves the box blank.
        If BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then
            Exit Sub
        Else
            PA2 = BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
            SQL_物料圖庫_圖檔讀取一()
            ' As in the detail-grid handler, the last image row read is the one shown, and conn is
            ' closed after the loop.
            While dr.Read()
                Dim img2 As Byte() = New Byte() {}
                img2 = DirectCast(dr("圖檔"), Byte())
                Dim stream As New System.IO.MemoryStream(img2)
                物料圖1_pb.Image = System.Drawing.Bitmap.FromStream(stream)
            End While
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

End Class
