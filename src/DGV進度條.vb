Namespace DGV進度條

    ''' <summary>
    ''' A DataGridView column that shows its cell value as a bar: value / 分母 of the cell's width,
    ''' coloured by the thresholds 分段1..分段4, with the value and 進度條後墜 written on it.
    ''' </summary>
    Public Class DataGridViewProgressColumn
        Inherits DataGridViewImageColumn

        ''' <summary>
        ''' Each cell the column creates is cloned from this template, so every cell in the column
        ''' paints as a bar.
        ''' </summary>
        Public Sub New()
            CellTemplate = New DataGridViewProgressCell()
        End Sub
    End Class

    Public Class DataGridViewProgressCell
        Inherits DataGridViewImageCell

        Public Sub New()
            ' With ValueType set to Object the cell can hold any value; Paint reads it through
            ' ToString.
            ValueType = GetType(Object)
        End Sub

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                valueTypeConverter As System.ComponentModel.TypeConverter, formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                context As DataGridViewDataErrorContexts) As Object
            ' The painting below draws the bar; the image cell itself shows nothing.
            Return New Bitmap(1, 1)
        End Function

        Protected Overrides Sub Paint(g As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String,
                cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            ' ContentForeground is removed from the parts passed on. The base draws background,
            ' border and selection, but not the image, and the bar is painted over that.
            MyBase.Paint(g, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle,
                         paintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim 數值 As Double = 0
            ' Nothing, DBNull or text that does not parse leaves 數值 at 0, so the cell shows an
            ' empty bar and "0".
            If value IsNot Nothing AndAlso Not IsDBNull(value) Then Double.TryParse(value.ToString, 數值)
            ' A 分母 of zero or less gives ratio 0 rather than dividing; 數值 30 with 分母 120 gives
            ' 0.25.
            Dim 比率 As Double = If(分母 > 0, 數值 / 分母, 0)
            Dim 色 As Color = Color.LimeGreen
            ' Both comparisons are strict, so a ratio exactly equal to 分段2 or 分段3 stays green. A
            ' ratio above 分段4 turns red even when it also matched the gold range.
            If 比率 > 分段2 AndAlso 比率 < 分段3 Then 色 = Color.Gold
            If 比率 > 分段4 Then 色 = Color.Red
            ' The ratio is clamped to 0..1 before scaling to the inner width. In a 104 px cell,
            ' 0.25 gives 25 px and 1.4 gives 100 px.
            Dim 寬 As Integer = CInt(Math.Min(1.0, Math.Max(0.0, 比率)) * (cellBounds.Width - 4))
            Using 筆刷 As New SolidBrush(色)
                g.FillRectangle(筆刷, cellBounds.X + 2, cellBounds.Y + 2, 寬, cellBounds.Height - 5)
            End Using
            ' "#,##0.###" keeps at most three decimals, so 1234.5678 shows as "1,234.568" with the
            ' current culture's separators.
            Dim 文字 As String = 數值.ToString("#,##0.###") & 進度條後墜
            TextRenderer.DrawText(g, 文字, cellStyle.Font, cellBounds, Color.Black,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
