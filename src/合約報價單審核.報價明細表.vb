' Prices a quote detail grid and shows selection totals for a summary grid. 報價明細表_dgv_物料顯示 builds
' each detail row's DESCRIPTION from its 品名 and whichever attribute values are flagged.
' 報價明細表_dgv_自動計算 turns cost unit prices into quote prices using coefficients looked up by name in
' 報價係數_dgv, writes per-row amounts and profit, puts group subtotals into rows whose ITEM is "*",
' and fills the grand-total and margin text boxes from those subtotal rows. The MouseUp handler
' sums the selected cells of 報價總表_dgv into a status label, using the 已超出 flag to remember across
' mouse-ups that a selection began outside the summed columns.
Partial Public Class 合約報價單審核
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For every row it rebuilds the description text, working on the non-local 物料規格 string, which
    ''' is reset for each row that has a part number. The D1 to D8 flags pick which of the A1 to A8
    ''' values go into the text. 預設 is cleared on every row at the end of its pass, so the S1 to S8
    ''' defaults are applied only once after 預設 is set.
    ''' </summary>
    Private Sub 報價明細表_dgv_物料顯示()
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            ' DBNull.ToString returns an empty string, so a DBNull 料號 counts as empty here. Such a
            ' row has all its flags cleared, and its DESCRIPTION is left as it was.
            If 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString = "" Then
                報價明細表_dgv.Rows(i).Cells("D1").Value = False
                報價明細表_dgv.Rows(i).Cells("D2").Value = False
                報價明細表_dgv.Rows(i).Cells("D3").Value = False
                報價明細表_dgv.Rows(i).Cells("D4").Value = False
                報價明細表_dgv.Rows(i).Cells("D5").Value = False
                報價明細表_dgv.Rows(i).Cells("D6").Value = False
                報價明細表_dgv.Rows(i).Cells("D7").Value = False
                報價明細表_dgv.Rows(i).Cells("D8").Value = False
            End If
            If 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString <> "" Then
                ' When 預設 is ticked, the row's S1 to S8 values overwrite the D1 to D8 flags. This
                ' runs before the description is built, so the text reflects the defaults.
                If 報價明細表_dgv.Rows(i).Cells("預設").Value = True Then
                    報價明細表_dgv.Rows(i).Cells("D1").Value = 報價明細表_dgv.Rows(i).Cells("S1").Value
                    報價明細表_dgv.Rows(i).Cells("D2").Value = 報價明細表_dgv.Rows(i).Cells("S2").Value
                    報價明細表_dgv.Rows(i).Cells("D3").Value = 報價明細表_dgv.Rows(i).Cells("S3").Value
                    報價明細表_dgv.Rows(i).Cells("D4").Value = 報價明細表_dgv.Rows(i).Cells("S4").Value
                    報價明細表_dgv.Rows(i).Cells("D5").Value = 報價明細表_dgv.Rows(i).Cells("S5").Value
                    報價明細表_dgv.Rows(i).Cells("D6").Value = 報價明細表_dgv.Rows(i).Cells("S6").Value
                    報價明細表_dgv.Rows(i).Cells("D7").Value = 報價明細表_dgv.Rows(i).Cells("S7").Value
                    報價明細表_dgv.Rows(i).Cells("D8").Value = 報價明細表_dgv.Rows(i).Cells("S8").Value
                End If

                物料規格 = ""
                ' The checkbox picks the format of each piece. Ticked, a piece reads "name=value"
                ' from AAn and An, for example AA1 "顏色", A1 "紅", AA2 "長度", A2 "10" gives
                ' "顏色=紅、長度=10". Unticked, only the values are used, giving "紅、10".
                If 詳細資料2_ch.Checked Then
                    Dim DA1 As String
                    Dim DA2 As String
                    Dim DA3 As String
                    Dim DA4 As String
                    Dim DA5 As String
                    Dim DA6 As String
                    Dim DA7 As String
                    Dim DA8 As String

                    ' A slot is used only when its value is non-empty and its D flag is True. Slot
                    ' 1 can assign directly because 物料規格 was just reset to an empty string.
                    If 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D1").Value = True Then
                            DA1 = 報價明細表_dgv.Rows(i).Cells("AA1").Value.ToString + "=" + 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString
                            物料規格 = DA1
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D2").Value = True Then
                            DA2 = 報價明細表_dgv.Rows(i).Cells("AA2").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A2").Value
                            ' Slots 2 to 8 test for an empty result, so the first qualifying slot
                            ' starts the text even if earlier slots were skipped. Later slots are
                            ' joined with "、".
                            If 物料規格 = "" Then
                                物料規格 = DA2
                            Else
                                物料規格 = 物料規格 + "、" + DA2
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D3").Value = True Then
                            DA3 = 報價明細表_dgv.Rows(i).Cells("AA3").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = DA3
                            Else
                                物料規格 = 物料規格 + "、" + DA3
                            End If
                        End If
                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D4").Value = True Then
                            DA4 = 報價明細表_dgv.Rows(i).Cells("AA4").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = DA4
                            Else
                                物料規格 = 物料規格 + "、" + DA4
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D5").Value = True Then
                            DA5 = 報價明細表_dgv.Rows(i).Cells("AA5").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = DA5
                            Else
                                物料規格 = 物料規格 + "、" + DA5
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D6").Value = True Then
                            DA6 = 報價明細表_dgv.Rows(i).Cells("AA6").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = DA6
                            Else
                                物料規格 = 物料規格 + "、" + DA6
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D7").Value = True Then
                            DA7 = 報價明細表_dgv.Rows(i).Cells("AA7").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = DA7
                            Else
                                物料規格 = 物料規格 + "、" + DA7
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D8").Value = True Then
                            DA8 = 報價明細表_dgv.Rows(i).Cells("AA8").Value.ToString + "=" & 報價明細表_dgv.Rows(i).Cells("A8").Value
                            If 物料規格 = "" Then
                                物料規格 = DA8
                            Else
                                物料規格 = 物料規格 + "、" + DA8
                            End If
                        End If
                    End If

                Else


                    ' Values-only variant of the same eight-slot walk. The flag and emptiness
                    ' rules and the "、" joining are unchanged.
                    If 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D1").Value = True Then
                            Dim DA1 As String
                            DA1 = 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString
                            物料規格 = DA1
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D2").Value = True Then
                            Dim DA2 As String
                            DA2 = 報價明細表_dgv.Rows(i).Cells("A2").Value
                            If 物料規格 = "" Then
                                物料規格 = DA2
                            Else
                                物料規格 = 物料規格 + "、" + DA2
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D3").Value = True Then
                            Dim DA3 As String
                            DA3 = 報價明細表_dgv.Rows(i).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = DA3
                            Else
                                物料規格 = 物料規格 + "、" + DA3
                            End If
                        End If
                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D4").Value = True Then
                            Dim DA4 As String
                            DA4 = 報價明細表_dgv.Rows(i).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = DA4
                            Else
                                物料規格 = 物料規格 + "、" + DA4
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D5").Value = True Then
                            Dim DA5 As String
                            DA5 = 報價明細表_dgv.Rows(i).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = DA5
                            Else
                                物料規格 = 物料規格 + "、" + DA5
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D6").Value = True Then
                            Dim DA6 As String
                            DA6 = 報價明細表_dgv.Rows(i).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = DA6
                            Else
                                物料規格 = 物料規格 + "、" + DA6
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D7").Value = True Then
                            Dim DA7 As String
                            DA7 = 報價明細表_dgv.Rows(i).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = DA7
                            Else
                                物料規格 = 物料規格 + "、" + DA7
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(i).Cells("D8").Value = True Then
                            Dim DA8 As String
                            DA8 = 報價明細表_dgv.Rows(i).Cells("A8").Value
                            If 物料規格 = "" Then
                                物料規格 = DA8
                            Else
                                物料規格 = 物料規格 + "、" + DA8
                            End If
                        End If
                    End If


                End If
                ' DESCRIPTION is 品名, a space, then the specification text. If no slot qualifies,
                ' the result ends in a trailing space.
                If 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString <> "" Then
                    報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value = 報價明細表_dgv.Rows(i).Cells("品名").Value.ToString + " " + 物料規格
                End If
            End If
            報價明細表_dgv.Rows(i).Cells("預設").Value = False
        Next
    End Sub



    ''' <summary>
    ''' Recomputes every row's prices in one pass down the detail grid. Subtotals accumulate until a
    ''' "*" row takes them. A second pass sums only the "*" rows into the grand-total boxes and the
    ''' three margin percentages.
    ''' </summary>
    Private Sub 報價明細表_dgv_自動計算()

        Dim AMOUNT_RP_加總 As Double = 0
        Dim 利潤_加總 As Double
        Dim 工資率 As Double = 0
        Dim 材率 As Double
        Dim 人工報價_總 As Double
        Dim 人工後價_總 As Double = 0
        Dim 材料報價_總 As Double
        Dim 材料後價_總 As Double = 0

        ' Only the first 報價係數_dgv row named "工資利潤" is used. If there is none, 工資率 stays 0 and
        ' every labor quote price becomes 0.
        For i As Integer = 0 To 報價係數_dgv.Rows.Count - 1
            If 報價係數_dgv.Rows(i).Cells("項目").Value.ToString = "工資利潤" Then
                工資率 = 報價係數_dgv.Rows(i).Cells("係數").Value.ToString
                Exit For
            End If
        Next

        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            報價明細表_dgv.Rows(i).Cells("QTY").Value = 報價明細表_dgv.Rows(i).Cells("實際數量").Value.ToString
            報價明細表_dgv.Rows(i).Cells("工資成本後價").Value = 報價明細表_dgv.Rows(i).Cells("實際數量").Value * 報價明細表_dgv.Rows(i).Cells("工資成本單價").Value

            ' Coefficients are percentages: a labor cost unit price of 200 with 工資率 130 gives 200
            ' * 130 / 100 = 260. A 不計 row gets quote prices of 0 but keeps its cost amounts, so
            ' its profit comes out negative.
            If 報價明細表_dgv.Rows(i).Cells("不計").Value = False Then
                報價明細表_dgv.Rows(i).Cells("工資報價單價").Value = 報價明細表_dgv.Rows(i).Cells("工資成本單價").Value * 工資率 / 100
            Else
                報價明細表_dgv.Rows(i).Cells("工資報價單價").Value = 0
            End If
            報價明細表_dgv.Rows(i).Cells("工資報價後價").Value = 報價明細表_dgv.Rows(i).Cells("工資報價單價").Value * 報價明細表_dgv.Rows(i).Cells("QTY").Value
            報價明細表_dgv.Rows(i).Cells("材料成本後價").Value = 報價明細表_dgv.Rows(i).Cells("實際數量").Value * 報價明細表_dgv.Rows(i).Cells("材料成本單價").Value

            ' 材率 defaults to 100, which makes the quote equal to cost. This applies when 材料係數 is
            ' blank or names no item in the coefficient grid. Otherwise the first matching item's
            ' 係數 is used.
            If 報價明細表_dgv.Rows(i).Cells("材料係數").Value.ToString = "" Then
                材率 = 100
            Else
                材率 = 100
                For i2 As Integer = 0 To 報價係數_dgv.Rows.Count - 1
                    If 報價係數_dgv.Rows(i2).Cells("項目").Value.ToString = 報價明細表_dgv.Rows(i).Cells("材料係數").Value.ToString Then
                        材率 = 報價係數_dgv.Rows(i2).Cells("係數").Value.ToString
                        Exit For
                    End If
                Next
            End If

            If 報價明細表_dgv.Rows(i).Cells("不計").Value = False Then
                報價明細表_dgv.Rows(i).Cells("材料報價單價").Value = 報價明細表_dgv.Rows(i).Cells("材料成本單價").Value * 材率 / 100
            Else
                報價明細表_dgv.Rows(i).Cells("材料報價單價").Value = 0
            End If

            報價明細表_dgv.Rows(i).Cells("材料報價後價").Value = 報價明細表_dgv.Rows(i).Cells("材料報價單價").Value * 報價明細表_dgv.Rows(i).Cells("QTY").Value

            '--------------- 計算利潤
            報價明細表_dgv.Rows(i).Cells("利潤").Value = 報價明細表_dgv.Rows(i).Cells("材料報價後價").Value + 報價明細表_dgv.Rows(i).Cells("工資報價後價").Value - 報價明細表_dgv.Rows(i).Cells("材料成本後價").Value - 報價明細表_dgv.Rows(i).Cells("工資成本後價").Value
            '----------------- 計算單位報價單價
            If 報價明細表_dgv.Rows(i).Cells("不計").Value = False Then
                報價明細表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value = 報價明細表_dgv.Rows(i).Cells("工資報價單價").Value + 報價明細表_dgv.Rows(i).Cells("材料報價單價").Value
                報價明細表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = 報價明細表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value * 報價明細表_dgv.Rows(i).Cells("QTY").Value
            Else
                報價明細表_dgv.Rows(i).Cells("UNIT PRICE (RP)").Value = 0
                報價明細表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = 0
            End If

            ' Every non-"*" row adds its amounts to the running group sums. The "*" rows are also
            ' priced above, but their summed columns are then overwritten below.
            If 報價明細表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "*" Then
                AMOUNT_RP_加總 += 報價明細表_dgv.Rows(i).Cells("AMOUNT (RP)").Value
                利潤_加總 += 報價明細表_dgv.Rows(i).Cells("利潤").Value
                人工後價_總 += 報價明細表_dgv.Rows(i).Cells("工資成本後價").Value
                人工報價_總 += 報價明細表_dgv.Rows(i).Cells("工資報價後價").Value
                材料後價_總 += 報價明細表_dgv.Rows(i).Cells("材料成本後價").Value
                材料報價_總 += 報價明細表_dgv.Rows(i).Cells("材料報價後價").Value
            End If

            ' A "*" row receives the sums of the rows since the previous "*" row, or since the
            ' top. For example, rows with AMOUNT (RP) of 300 and 450 followed by "*" give the "*"
            ' row 750. Rows after the last "*" appear in no subtotal, and so in no grand total.
            If 報價明細表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" Then
                報價明細表_dgv.Rows(i).Cells("AMOUNT (RP)").Value = AMOUNT_RP_加總
                ' Each sum is reset right after being written, so the next group starts from zero.
                AMOUNT_RP_加總 = 0
                報價明細表_dgv.Rows(i).Cells("利潤").Value = 利潤_加總
                利潤_加總 = 0
                報價明細表_dgv.Rows(i).Cells("工資成本後價").Value = 人工後價_總
                人工後價_總 = 0
                報價明細表_dgv.Rows(i).Cells("工資報價後價").Value = 人工報價_總
                人工報價_總 = 0
                報價明細表_dgv.Rows(i).Cells("材料成本後價").Value = 材料後價_總
                材料後價_總 = 0
                報價明細表_dgv.Rows(i).Cells("材料報價後價").Value = 材料報價_總
                材料報價_總 = 0
            End If

            ' Columns 4 to 6 are addressed by index. A cell that is DBNull or 0 gets white text
            ' and any other value gets black, so reordering the grid's columns changes which cells
            ' are styled.
            If IsDBNull(報價明細表_dgv.Rows(i).Cells(4).Value) Then
                報價明細表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(i).Cells(4).Value = 0 Then
                    報價明細表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.White
                Else
                    報價明細表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.Black
                End If
            End If
            If IsDBNull(報價明細表_dgv.Rows(i).Cells(5).Value) Then
                報價明細表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(i).Cells(5).Value = 0 Then
                    報價明細表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.White
                Else
                    報價明細表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.Black
                End If
            End If
            If IsDBNull(報價明細表_dgv.Rows(i).Cells(6).Value) Then
                報價明細表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(i).Cells(6).Value = 0 Then
                    報價明細表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.White
                Else
                    報價明細表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.Black
                End If
            End If
        Next
        ''-------------------------------------------------1計算預估工資總成本
        人工後價_總 = 0
        材料後價_總 = 0
        人工報價_總 = 0
        材料報價_總 = 0
        ' Grand totals come only from "*" rows. CLng rounds each subtotal to a whole number,
        ' taking .5 to the even neighbor (1234.5 becomes 1234 and 1235.5 becomes 1236), before it
        ' is added.
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            If 報價明細表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" Then
                人工後價_總 = 人工後價_總 + CLng(報價明細表_dgv.Rows(i).Cells("工資成本後價").Value)
                材料後價_總 = 材料後價_總 + CLng(報價明細表_dgv.Rows(i).Cells("材料成本後價").Value)
                人工報價_總 = 人工報價_總 + CLng(報價明細表_dgv.Rows(i).Cells("工資報價後價").Value)
                材料報價_總 = 材料報價_總 + CLng(報價明細表_dgv.Rows(i).Cells("材料報價後價").Value)
            End If
        Next
        預估工資總成本_tb.Text = Format(人工後價_總, "#,##0")
        預估材料總成本_tb.Text = Format(材料後價_總, "#,##0")
        預估工資總報價_tb.Text = Format(人工報價_總, "#,##0")
        預估材料總報價_tb.Text = Format(材料報價_總, "#,##0")
        總成本_tb.Text = Format(人工後價_總 + 材料後價_總, "#,##0")
        總報價_tb.Text = Format(人工報價_總 + 材料報價_總, "#,##0")
        '--------------------------------------------------2計利潤之比
        If 人工報價_總 = 0 Then
            利潤比1_tb.Text = "0 %"
        Else
            利潤比1_tb.Text = Format(100 * (1 - (人工後價_總 / 人工報價_總)), "#,##0") + " %"
        End If

        ' A margin is the share of the quote left after cost: cost 800 against quote 1000 gives
        ' 100 * (1 - 0.8) = 20 %. It goes negative when cost exceeds quote. A zero quote shows "0
        ' %" rather than dividing by zero.
        If 材料報價_總 = 0 Then
            利潤比2_tb.Text = "0 %"
        Else
            利潤比2_tb.Text = Format(100 * (1 - (材料後價_總 / 材料報價_總)), "#,##0") + " %"
        End If

        ' The overall margin divides summed costs by summed quotes, not by averaging the two
        ' margins. Labor 800 of 1000 plus material 300 of 1000 gives 1 - 1100 / 2000 = 45 %.
        If 材料報價_總 + 人工報價_總 = 0 Then
            利潤比3_tb.Text = "0 %"
        Else
            利潤比3_tb.Text = Format(100 * (1 - (材料後價_總 + 人工後價_總) / (材料報價_總 + 人工報價_總)), "#,##0") + " %"
        End If


    End Sub


    ''' <summary>
    ''' After each mouse release on the summary grid, this shows the sum of the selected cells on
    ''' the 合計_TSSL label of the form reached through My.Forms.
    ''' </summary>
    Private Sub 報價總表_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 報價總表_dgv.MouseUp

        ' A single-cell selection, or one made without Ctrl or Shift, clears the flag. After a
        ' selection starts outside columns 4 to 6, a Ctrl or Shift selection shows 0.
        If 報價總表_dgv.SelectedCells.Count = 1 OrElse (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None Then 已超出 = False

        ' With nothing selected, the label and the flag are left as they were.
        If 報價總表_dgv.SelectedCells.Count > 0 Then
            ' Only the column of SelectedCells(0) is tested. The other selected cells are summed
            ' whatever their column.
            If 報價總表_dgv.SelectedCells(0).ColumnIndex = 4 Or 報價總表_dgv.SelectedCells(0).ColumnIndex = 5 Or 報價總表_dgv.SelectedCells(0).ColumnIndex = 6 Then

                ' Once 已超出 is set, it stays True through Ctrl or Shift extensions, so the total
                ' stays 0 until a plain click or a single-cell selection clears it.
                If 已超出 = False Then
                    Dim 總數 As Double = 0
                    For i As Integer = 0 To 報價總表_dgv.SelectedCells.Count - 1
                        Dim 總數_Str As String = ""
                        Dim 報價總表_dgv_value As String = ""
                        報價總表_dgv_value = 報價總表_dgv.Rows(報價總表_dgv.SelectedCells(i).RowIndex).Cells(報價總表_dgv.SelectedCells(i).ColumnIndex).Value
                        ' Builds a copy of the cell text without commas, keeping the first
                        ' character as it is. For example, "1,234.5" becomes "1234.5".
                        For a As Integer = 1 To Len(報價總表_dgv_value)
                            If a = 1 Then
                                總數_Str = Strings.Left(報價總表_dgv_value, a)
                            Else
                                If Mid(報價總表_dgv_value, a, 1) <> "," Then
                                    總數_Str = 總數_Str & Mid(報價總表_dgv_value, a, 1)
                                End If
                            End If
                        Next
                        總數 = 總數 + Val(總數_Str)
                    Next
                    ' Val reads the leading number of each stripped string, and text that does not
                    ' start with a number adds 0. Format then shows the sum rounded to a whole
                    ' number with thousands separators.
                    My.Forms.HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(總數, "#,##0")
                Else
                    My.Forms.HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                ' A selection that starts outside columns 4 to 6 shows a total of 0. It also sets
                ' the flag that keeps later Ctrl or Shift extensions at 0.
                My.Forms.HX_VALMELOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If

        End If

    End Sub

End Class
