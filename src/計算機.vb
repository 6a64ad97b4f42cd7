''' <summary>
''' Implements a keyboard-and-button calculator form that holds the left operand in 數值1_tb, the
''' number being typed in 數值2_tb and the pending operator symbol in 計算式_tb, with 結果_tb showing a
''' formatted copy of 數值1_tb. Digit and point buttons only append to 數值2_tb; operator buttons first
''' run 計算結果 to fold any pending operation into 數值1_tb, then record the new operator. Each change to
''' 數值1_tb reformats 結果_tb. The form exchanges a value with the rest of the program through the
''' shared PA30: it may read PA30 when shown, and 資料寫入_bt writes the result back to PA30 and closes
''' the form.
''' </summary>
Public Class 計算機

    Private Sub 計算機_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        數值2_tb.Enabled = False
        數值1_tb.Enabled = False
        計算式_tb.Enabled = False
        ' Lets the form's KeyDown handler see keystrokes before the focused control does, so
        ' typing works whatever control has focus; the three operand and operator boxes are
        ' disabled so they can only be changed through the buttons.
        Me.KeyPreview = True
        數值2_tb.Text = ""
        數值1_tb.Text = ""
        計算式_tb.Text = ""
        結果_tb.Text = ""

    End Sub


    Private Sub 計算機_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' A value is preloaded only when the form is opened in the "報價總表" mode; in every other
        ' case PA30 is blanked so a stale value cannot be written back later.
        If 計算機調 = "報價總表" Then
            ' For example, PA30 = "1500" puts 1500 into 數值2_tb; with 數值1_tb empty, 計算結果 copies it
            ' straight into 結果_tb, so it can be written back unchanged.
            If Val(PA30) > 0 Then
                數值2_tb.Text = PA30
                等於_bt.PerformClick()
            Else
                PA30 = ""
            End If
        Else
            PA30 = ""
        End If

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        ' Each key is routed through the matching on-screen button, so keyboard and mouse input
        ' share one code path; focus is then moved back to 等於_bt after every key.
        Select Case e.KeyCode

            Case Keys.NumPad1
                Me.ActiveControl = Me.b1_bt
                b1_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad2
                Me.ActiveControl = Me.b2_bt
                b2_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad3
                Me.ActiveControl = Me.b3_bt
                b3_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad4
                Me.ActiveControl = Me.b4_bt
                b4_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad5
                Me.ActiveControl = Me.b5_bt
                b5_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad6
                Me.ActiveControl = Me.b6_bt
                b6_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad7
                Me.ActiveControl = Me.b7_bt
                b7_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad8
                Me.ActiveControl = Me.b8_bt
                b8_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad9
                Me.ActiveControl = Me.b9_bt
                b9_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.NumPad0
                Me.ActiveControl = Me.b0_bt
                b0_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.Decimal
                Me.ActiveControl = Me.小數點_bt
                小數點_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D1
                Me.ActiveControl = Me.b1_bt
                b1_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D2
                Me.ActiveControl = Me.b2_bt
                b2_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D3
                Me.ActiveControl = Me.b3_bt
                b3_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D4
                Me.ActiveControl = Me.b4_bt
                b4_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D5
                Me.ActiveControl = Me.b5_bt
                b5_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D6
                Me.ActiveControl = Me.b6_bt
                b6_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D7
                Me.ActiveControl = Me.b7_bt
                b7_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D8
                Me.ActiveControl = Me.b8_bt
                b8_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.D9
                Me.ActiveControl = Me.b9_bt
                b9_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt
            Case Keys.D0
                Me.ActiveControl = Me.b0_bt
                b0_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            ' OemPeriod is the main-keyboard period, giving the same result as the keypad Decimal
            ' key.
            Case Keys.OemPeriod
                Me.ActiveControl = Me.小數點_bt
                小數點_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt


            Case Keys.Delete
                Me.ActiveControl = Me.倒退_bt
                倒退_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.Multiply
                Me.ActiveControl = Me.乘_bt
                乘_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.Subtract
                Me.ActiveControl = Me.減_bt
                減_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.OemMinus
                Me.ActiveControl = Me.減_bt
                減_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.Add
                Me.ActiveControl = Me.加_bt
                加_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            ' Oemplus is the main-keyboard key that carries "=" and "+"; here it always adds.
            Case Keys.Oemplus
                Me.ActiveControl = Me.加_bt
                加_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            ' OemQuestion is the main-keyboard key that carries "/" and "?", used here for
            ' division.
            Case Keys.OemQuestion
                Me.ActiveControl = Me.除_bt
                除_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.Divide
                Me.ActiveControl = Me.除_bt
                除_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            Case Keys.Back
                Me.ActiveControl = Me.倒退_bt
                倒退_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

            ' Return runs 等於_bt, which folds the pending operation into 數值1_tb.
            Case Keys.Return
                Me.ActiveControl = Me.等於_bt
                等於_bt.PerformClick()
                Me.ActiveControl = Me.等於_bt

        End Select

    End Sub

    ''' <summary>
    ''' Each digit button appends its digit to the text of 數值2_tb, so pressing 1, 2, 3 builds "123";
    ''' Val parses that text only when an operator or equals is applied.
    ''' </summary>
    Private Sub B1_bt_Click(sender As System.Object, e As System.EventArgs) Handles b1_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 1
        Else
            數值2_tb.Text = 1
        End If


    End Sub

    Private Sub B2_bt_Click(sender As System.Object, e As System.EventArgs) Handles b2_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 2
        Else
            數值2_tb.Text = 2
        End If


    End Sub

    Private Sub B3_bt_Click(sender As System.Object, e As System.EventArgs) Handles b3_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 3
        Else
            數值2_tb.Text = 3
        End If

    End Sub

    Private Sub B4_bt_Click(sender As System.Object, e As System.EventArgs) Handles b4_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 4
        Else
            數值2_tb.Text = 4
        End If

    End Sub

    Private Sub B5_bt_Click(sender As System.Object, e As System.EventArgs) Handles b5_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 5
        Else
            數值2_tb.Text = 5
        End If

    End Sub

    Private Sub B6_bt_Click(sender As System.Object, e As System.EventArgs) Handles b6_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 6
        Else
            數值2_tb.Text = 6
        End If


    End Sub

    Private Sub B7_bt_Click(sender As System.Object, e As System.EventArgs) Handles b7_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 7
        Else
            數值2_tb.Text = 7
        End If


    End Sub

    Private Sub B8_bt_Click(sender As System.Object, e As System.EventArgs) Handles b8_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 8
        Else
            數值2_tb.Text = 8
        End If


    End Sub

    Private Sub B9_bt_Click(sender As System.Object, e As System.EventArgs) Handles b9_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 9
        Else
            數值2_tb.Text = 9
        End If


    End Sub

    Private Sub B0_bt_Click(sender As System.Object, e As System.EventArgs) Handles b0_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 0
        Else
            數值2_tb.Text = 0
        End If


    End Sub

    Private Sub 小數點_bt_Click(sender As System.Object, e As System.EventArgs) Handles 小數點_bt.Click
        ' An empty entry starts as "0." so the value still parses as a number when it is later
        ' read with Val.
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & "."
        Else
            數值2_tb.Text = "0."
        End If

    End Sub

    Private Sub 倒退_bt_Click(sender As System.Object, e As System.EventArgs) Handles 倒退_bt.Click
        ' Drops the last typed character: 123 gives 12 and 12.5 gives "12.".
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = Strings.Left(數值2_tb.Text, Len(數值2_tb.Text) - 1)
        ElseIf 數值2_tb.Text = "" And 數值1_tb.Text <> "" Then
            ' With no number being typed, backspace trims the accumulated left operand instead;
            ' this fires 數值1_tb_TextChanged, which refreshes 結果_tb.
            Dim myText As String = 數值1_tb.Text
            Dim k As Integer = Len(myText)
            數值1_tb.Text = Strings.Left(數值1_tb.Text, k - 1)
        Else
            數值2_tb.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Running equals first means chained input such as 8 / 2 / 2 evaluates left to right: the
    ''' second "/" turns 8 and 2 into 4 before the new operator is recorded.
    ''' </summary>
    Private Sub 除_bt_Click(sender As System.Object, e As System.EventArgs) Handles 除_bt.Click
        等於_bt.PerformClick()
        ' If there is no left operand yet, the typed number becomes the left operand and the entry
        ' box is cleared for the next number.
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        ' Both boxes can still be filled here only when 計算式_tb held no recognized operator, so
        ' 計算結果 skipped them; this operator is then applied directly, with 數值1_tb as the dividend.
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值1_tb.Text) / Val(數值2_tb.Text)

            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "/"
    End Sub

    Private Sub 乘_bt_Click(sender As System.Object, e As System.EventArgs) Handles 乘_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        ' As with division, this applies only when no pending operator was recognized;
        ' multiplication is commutative, so operand order does not matter.
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值2_tb.Text) * Val(數值1_tb.Text)
            數值2_tb.Text = ""
        End If

        計算式_tb.Text = "X"
    End Sub

    Private Sub 加_bt_Click(sender As System.Object, e As System.EventArgs) Handles 加_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值2_tb.Text) + Val(數值1_tb.Text)

            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "+"
    End Sub

    Private Sub 減_bt_Click(sender As System.Object, e As System.EventArgs) Handles 減_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        ' Subtraction keeps the left operand first: 數值1 10 and 數值2 4 give 6.
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值1_tb.Text) - Val(數值2_tb.Text)
            數值2_tb.Text = ""
        End If

        計算式_tb.Text = "-"

    End Sub

    ''' <summary>
    ''' Resets all four boxes, returning the form to the state Load leaves it in; PA30 is not
    ''' touched here.
    ''' </summary>
    Private Sub 清除_bt_Click(sender As System.Object, e As System.EventArgs) Handles 清除_bt.Click
        數值2_tb.Text = ""
        數值1_tb.Text = ""
        計算式_tb.Text = ""
        結果_tb.Text = ""
    End Sub

    ''' <summary>
    ''' 結果_tb always mirrors 數值1_tb, but with display formatting, so every operation that writes
    ''' 數值1_tb refreshes the result shown.
    ''' </summary>
    Private Sub 數值1_tb_TextChanged(sender As System.Object, e As System.EventArgs) Handles 數值1_tb.TextChanged

        結果_tb.Text = 數值1_tb.Text

        ' A value with a fractional part keeps four decimals, so 1234.5 shows as "1,234.5000"; a
        ' whole value such as 1234567 shows as "1,234,567"; an empty 數值1_tb is copied as empty.
        If 數值1_tb.Text = "" Then
        ElseIf Val(數值1_tb.Text) - Int(Val(數值1_tb.Text)) <> 0 Then
            結果_tb.Text = Format(Val(結果_tb.Text), "#,##0.0000")
        Else
            結果_tb.Text = Format(Val(結果_tb.Text), "#,##0")
        End If
        ' Above this threshold a warning is shown in Traditional Chinese when 系統語言 matches,
        ' otherwise in Indonesian; the values are left as they are, and the user is told to press
        ' AC (清除_bt) to start over.
        If Val(數值1_tb.Text) > 9.99973000350998E+85 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("EFFORT錯誤！結果過大，請重新點擊AC來重新啟動!!")
            Else
                MsgBox("kesalahan UPAYA! Hasilnya terlalu besar, silakan klik AC lagi untuk restart!!")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the pending operator with 數值1_tb as the left operand and 數值2_tb as the right, stores
    ''' the result in 數值1_tb and clears 數值2_tb; operator buttons, 等於_bt and 資料寫入_bt all rely on
    ''' this.
    ''' </summary>
    Private Sub 計算結果()
        ' For example, 數值1 "12", 計算式 "+" and 數值2 "3" leave 數值1_tb as "15" and 數值2_tb empty; if
        ' 計算式_tb holds none of the four symbols, nothing changes.
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            If 計算式_tb.Text = "X" Then
                數值1_tb.Text = Val(數值2_tb.Text) * Val(數值1_tb.Text)
                數值2_tb.Text = ""
            End If
            If 計算式_tb.Text = "/" Then
                數值1_tb.Text = Val(數值1_tb.Text) / Val(數值2_tb.Text)
                數值2_tb.Text = ""
            End If
            If 計算式_tb.Text = "+" Then
                數值1_tb.Text = Val(數值2_tb.Text) + Val(數值1_tb.Text)
                數值2_tb.Text = ""
            End If
            If 計算式_tb.Text = "-" Then
                數值1_tb.Text = Val(數值1_tb.Text) - Val(數值2_tb.Text)
                數值2_tb.Text = ""
            End If

        ElseIf 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            結果_tb.Text = 數值2_tb.Text


        Else

        End If
    End Sub

    Private Sub 等於_bt_Click(sender As System.Object, e As System.EventArgs) Handles 等於_bt.Click
        計算結果()
    End Sub

    ''' <summary>
    ''' Folds any pending operation first, so the value written back is the fully computed one and
    ''' not just the last number typed.
    ''' </summary>
    Private Sub 資料寫入_bt_Click(sender As System.Object, e As System.EventArgs) Handles 資料寫入_bt.Click
        計算結果()
        ' 結果_tb is empty only when nothing has been entered or computed, so there is nothing to
        ' hand back.
        If 結果_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有資料可以帶入!!")
            Else
                MsgBox("Tidak ada data untuk dibawa!!")
            End If

        Else
            ' CLng rounds to the nearest whole number with halves going to even, so 2.5 gives 2
            ' and 3.5 gives 4. A value outside the Long range throws OverflowException.
            PA30 = CLng(結果_tb.Text)
            ' Closing only after PA30 has been set lets the code that opened this form read the
            ' returned value once the form is gone.
            Me.Close()
        End If
    End Sub
End Class
