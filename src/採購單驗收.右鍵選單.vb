' Right-click menu handlers for the purchase-order receiving form. They tick or clear the check
' column of the detail and not-yet-stocked grids, and select not-yet-stocked rows by
' purchase-order number. One handler rebuilds the list with a purchase-order filter held in KKKJJ2
' only for that call. The rest reuse the matching buttons' click logic through PerformClick.
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ten dialog texts. The array reference is fixed, but its elements can still be assigned;
    ''' index 3 is the filter prompt.
    ''' </summary>
    Private ReadOnly 對話框(9) As String

    Friend WithEvents 開立指定入庫單_bt As System.Windows.Forms.Button
    Friend WithEvents 選定內容加入指定入庫申請單_bt As System.Windows.Forms.Button
    Friend WithEvents 確定收貨_bt As System.Windows.Forms.Button
    Friend WithEvents 明細_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 指定入庫申請單建立完成_bt As System.Windows.Forms.Button
    Friend WithEvents 採購單號1_tb As System.Windows.Forms.TextBox

    Private Sub 全部選擇PilihSemuaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全部選擇_tsm.Click
        ' Rows are addressed by the column name in 表頭(25), so every row, including any new-row
        ' placeholder, gets the value.
        For a As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(a).Cells(表頭(25)).Value = True
        Next
    End Sub

    Private Sub 全部取消BatalkanSemuaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全部取消_tsm.Click
        For a As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(a).Cells(表頭(25)).Value = False
        Next

    End Sub

    Private Sub 確定收貨BertekadUntukMenerimaBarangToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 確定收貨_tsm.Click
        確定收貨_bt.PerformClick()
    End Sub

    Private Sub GGGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全部取消1_tsm.Click
        For a As Integer = 0 To 未入庫_dgv.Rows.Count - 1
            未入庫_dgv.Rows(a).Cells(表頭(44)).Value = False
        Next
    End Sub

    Private Sub FFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 採購單號選取_tsm.Click
        For a As Integer = 0 To 未入庫_dgv.Rows.Count - 1
            ' The match must be exact. Rows that don't match keep their current tick, so repeated
            ' selections add to earlier ones.
            If 採購單號1_tb.Text = 未入庫_dgv.Rows(a).Cells(表頭(18)).Value.ToString Then
                未入庫_dgv.Rows(a).Cells(表頭(44)).Value = True
            End If
        Next
    End Sub

    Private Sub EEEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 採購單號篩選_tsm.Click
        PA = InputBox(對話框(3))
        ' Doubling apostrophes keeps the typed text inside the N'' literal. The % on both sides
        ' matches any substring, so empty or cancelled input filters nothing out.
        KKKJJ2 = " AND (採購單明細表.採購單號 LIKE N'%" & PA.Replace("'", "''") & "%') "
        Set_準備指定入庫清單()
        ' Clearing afterward keeps later list rebuilds unfiltered.
        KKKJJ2 = ""
        PA = ""
    End Sub

    Private Sub 開立指定入庫單ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 開立指定入庫單_tsm.Click
        開立指定入庫單_bt.PerformClick()
    End Sub

    Private Sub 選定內容加入指定入庫申請單ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選定內容加入指定入庫申請單_tsm.Click
        選定內容加入指定入庫申請單_bt.PerformClick()
    End Sub

    Private Sub 指定入庫申請單建立完成ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 指定入庫申請單建立完成_tsm.Click
        指定入庫申請單建立完成_bt.PerformClick()
    End Sub
End Class
