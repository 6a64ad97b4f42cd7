' Lays out an Excel worksheet as a printable quotation, with a title area in rows 1 to 4, a header
' in row 5 and data rows 6 through XN2. It sets fonts, row heights, column widths, merges,
' alignment, number format and borders. One routine, AA, does all of this by selecting a range and
' then editing myExcel.Selection, so every formatting block acts on whatever the Select just
' before it picked. Two form members control the layout: XN2 gives the last data row, and the
' check box 工材分離_ch switches columns E to H between merged pairs and four separate columns.
' Range.Select only works on the active sheet, so xlSheet must be active in myExcel when AA runs.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight


Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

#Region "EXCEL輸出"
    ''' <summary>
    ''' Later steps overwrite earlier ones on the same cells, so the order matters: fonts, then row
    ''' heights, then column widths, then merges, then data alignment, then borders, and finally
    ''' alignment again for rows 4 to XN2. Nothing is returned; the effects stay in xlSheet and in
    ''' the active window's gridline setting. XN2 must already hold the last data row, because every
    ''' data-area range and the merge loop end there.
    ''' </summary>
    Private Sub AA(myExcel As Excel.Application, xlSheet As Worksheet)

        '***開始-設定欄、列、框、色***
        xlSheet.Cells.Select()
        ' Sets the base font for every cell first, so the narrower font changes below only need to
        ' override size.
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = xlUnderlineStyleNone
            .ThemeColor = xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = xlThemeFontNone
        End With
        xlSheet.Range("A2:I2").Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 14
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = xlUnderlineStyleNone
            .ThemeColor = xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = xlThemeFontNone
        End With
        ' Fixed heights for the title area: row 1 is 95 points tall, and row 5, the column header,
        ' is 65 points so its wrapped captions fit.
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("3:3").Select()
        myExcel.Selection.RowHeight = 20
        xlSheet.Rows("4:4").Select()
        myExcel.Selection.RowHeight = 35
        xlSheet.Rows("5:5").Select()
        myExcel.Selection.RowHeight = 65
        ' Every data row from 6 to XN2 gets the same 35-point height, for example rows 6 to 20
        ' when XN2 is 20.
        xlSheet.Rows("6:" & XN2).Select()
        myExcel.Selection.RowHeight = 35

        ' When the check box is ticked, E to H hold four separate columns, and shrinking the font
        ' to 8 in rows 5 and 6 keeps their text inside the narrower cells. Rows after 6 keep size
        ' 10.
        If 工材分離_ch.Checked = True Then
            xlSheet.Range("E5:H6").Select()
            With myExcel.Selection.Font
                .Name = "微軟正黑體"
                .Size = 8
                .Strikethrough = False
                .Superscript = False
                .Subscript = False
                .OutlineFont = False
                .Shadow = False
                .Underline = xlUnderlineStyleNone
                .ThemeColor = xlThemeColorLight1
                .TintAndShade = 0
                .ThemeFont = xlThemeFontNone
            End With
        End If

        ' Fills the header row with a light shade of theme accent 1; the tint of about 0.8 moves
        ' the colour most of the way toward white.
        xlSheet.Range("A5:I5").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent1
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With
        ' A4 is set to wrap here, but A4:F4 is formatted again after the merge and once more near
        ' the end, and the last of those settings decides its look.
        xlSheet.Range("A4").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlGeneral
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        ' Column A is narrow and centred.
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 6
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        xlSheet.Columns("C:D").Select()
        myExcel.Selection.ColumnWidth = 6
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 18.5

        ' Unticked, E to H are 9 wide each, so a merged pair such as E:F spans 18. Ticked, each of
        ' the four columns gets 13 for its own values. Column B stays 50 in both cases.
        If 工材分離_ch.Checked = False Then
            xlSheet.Columns("G:H").Select()
            myExcel.Selection.ColumnWidth = 9
            xlSheet.Columns("E:F").Select()
            myExcel.Selection.ColumnWidth = 9
            xlSheet.Columns("B:B").Select()
            myExcel.Selection.ColumnWidth = 50
        Else
            xlSheet.Columns("G:H").Select()
            myExcel.Selection.ColumnWidth = 13
            xlSheet.Columns("E:F").Select()
            myExcel.Selection.ColumnWidth = 13
            xlSheet.Columns("B:B").Select()
            myExcel.Selection.ColumnWidth = 50
        End If

        ' Each merge below follows the same pattern: clear MergeCells and set centring on the
        ' selection, call Merge, then apply the final alignment with MergeCells True so the merge
        ' stays in place.
        xlSheet.Range("A2:I2").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge

        ' A3:F3 becomes one left-aligned cell, and G3:I3 on the same row becomes a right-aligned
        ' cell, so row 3 reads as a left part and a right part.
        xlSheet.Range("A3:F3").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge

        ' Runs on the merged A3:F3 that is still selected and replaces the centring with left
        ' alignment.
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' Row 4 follows the same split as row 3: A4:F4 is merged and left-aligned, and G4:I4 is
        ' merged and right-aligned.
        xlSheet.Range("A4:F4").Select()

        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("G3:I3").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge

        ' Right alignment pushes the G3:I3 text to the sheet's right edge.
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("G4:I4").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge
        '**允許合併儲存格才可合併，否則報錯
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' Only when unticked, the header pairs E5:F5 and G5:H5 are merged so each pair shows one
        ' caption over a merged data column. Ticked, all four header cells stay separate.
        If 工材分離_ch.Checked = False Then
            xlSheet.Range("E5:F5").Select()
            With myExcel.Selection
                .HorizontalAlignment = xlCenter
                .VerticalAlignment = xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = xlContext
                .MergeCells = False
            End With
            myExcel.Selection.Merge

            xlSheet.Range("G5:H5").Select()
            With myExcel.Selection
                .HorizontalAlignment = xlCenter
                .VerticalAlignment = xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = xlContext
                .MergeCells = False
            End With
            myExcel.Selection.Merge
        End If

        ' This block omits MergeCells, so the E5:F5 and G5:H5 merges made just above survive. It
        ' centres and wraps the header captions in C to H.
        xlSheet.Range("C5:H5").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
        End With
        ' Data rows repeat the header split: when unticked, E:F and G:H are merged in each row.
        ' For example, with XN2 = 8 the loop merges six ranges across rows 6, 7 and 8. If XN2 is
        ' below 6 the loop does nothing. When ticked, the ranges are still selected but nothing is
        ' merged.
        For nn = 6 To XN2
            xlSheet.Range("E" & nn & ":" & "F" & nn).Select()
            If 工材分離_ch.Checked = False Then
                With myExcel.Selection
                    .HorizontalAlignment = xlCenter
                    .VerticalAlignment = xlCenter
                    .WrapText = False
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .ReadingOrder = xlContext
                    .MergeCells = False
                End With
                myExcel.Selection.Merge
            End If
            xlSheet.Range("G" & nn & ":" & "H" & nn).Select()
            If 工材分離_ch.Checked = False Then
                With myExcel.Selection
                    .HorizontalAlignment = xlCenter
                    .VerticalAlignment = xlCenter
                    .WrapText = False
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .ReadingOrder = xlContext
                    .MergeCells = False
                End With
                myExcel.Selection.Merge
            End If
        Next

        ' Amount columns E to H are right-aligned with a thousands separator and no decimals. The
        ' trailing "_ " pads one space of width, so 1234567 shows as "1,234,567 " and is not flush
        ' against the border.
        xlSheet.Range("E6:H" & XN2).Select()
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
        End With
        myExcel.Selection.NumberFormatLocal = "#,##0_ "

        ' Columns C and D in the data rows are centred.
        xlSheet.Range("C6:D" & XN2).Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        xlSheet.Range("I6:I" & XN2).Select()
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        ' Column B uses justified alignment with wrapping, so long item text fills the full
        ' 50-wide column over several lines.
        xlSheet.Range("B6:B" & XN2).Select()
        With myExcel.Selection
            .HorizontalAlignment = xlBoth
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        ' Header borders are set in two passes. The first draws thin lines on every edge. The
        ' second thickens the outer frame to medium, keeps thin vertical separators and removes
        ' the inner horizontal line, which the single-row header does not use.
        xlSheet.Range("A5:I5").Select()
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlInsideVertical)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlInsideHorizontal)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        ' This second pass overwrites the thin outer edges from the first pass, so the header ends
        ' with a medium frame.
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlInsideVertical)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone
        ' The data block gets the same two passes with one difference: the inner horizontal lines
        ' stay thin, so each row is separated from the next while the block keeps a medium outer
        ' frame.
        xlSheet.Range("A6:I" & XN2).Select()
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlInsideVertical)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlInsideHorizontal)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        ' Only the outer edges are redrawn as medium here. The thin inside horizontals from the
        ' first pass are not touched.
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlInsideVertical)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        '***結束-設定欄、列、框、色***
        xlSheet.Range("J17").Select()
        myExcel.ActiveWindow.DisplayGridlines = False


        ' The final settings for the merged A4:F4: left-aligned, with wrapping now on, so long
        ' text breaks inside the 35-point row instead of spilling over.
        xlSheet.Range("A4:F4").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With

        ' Centres the header again after the border passes. WrapText is left out, so the wrapping
        ' set on C5:H5 earlier still applies.
        xlSheet.Range("A5:I5").Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
        End With
        ' Turns on wrapping and vertical centring for every data cell. It also overrides the
        ' earlier WrapText False on C to I. Horizontal alignment is left out, so each column keeps
        ' the alignment set for it above.
        xlSheet.Range("A6:I" & XN2).Select()
        With myExcel.Selection
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
        End With

    End Sub

#End Region

End Class
