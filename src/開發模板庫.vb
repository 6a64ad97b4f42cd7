' Runs a form that combines layout, charting, translation and export tools. It toggles a wide view
' for a pair of panels and keeps their saved position and size in sync on resize. It draws custom
' grid lines over a progress grid and fills, clears and saves a Gantt chart. It also browses to a
' typed address, drags a floating panel with the mouse, and polls for translation result files.
' Finally it writes the input and its translations into a new Word table.
Imports System.IO
Imports Microsoft.Office.Interop
Public Class 開發模板庫
    ''' <summary>
    ''' Layout snapshot shared by Load, SizeChanged and ZOOM_bt_Click: A1 is 空間1's X, A2 is 空間2's
    ''' normal X, B2 is 空間2's Y, and A3 and B3 are 空間2's normal width and height.
    ''' </summary>
    Dim A1, A2, A3, B2, B3 As Integer
    ''' <summary>
    ''' These references are kept in fields, so the Word instance, its document and its table stay
    ''' reachable after WORD_bt_Click returns.
    ''' </summary>
    Private Oword As Word.Application
    Private Odoc As Word.Document
    Private Otable As Word.Table

    Public Sub New()
        InitializeComponent()
        ' WORD_bt_Click has no Handles clause, so it is wired here only; adding Handles as well
        ' would make one click build two documents.
        AddHandler WORD_bt.Click, AddressOf WORD_bt_Click
    End Sub

    Private Sub Set_進度明細清單()
        工程進度表_dgv.GridColor = Color.White
    End Sub

    Private Sub 開發模板庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captures the starting layout so the first zoom has real values to restore to.
        A1 = 空間1.Location.X
        A2 = 空間2.Location.X
        B2 = 空間2.Location.Y
        A3 = 空間2.Size.Width
        B3 = 空間2.Size.Height

        With GanttChart1
            '甘特圖時間設定
            .FromDate = New Date(2007, 11, 1)
            .ToDate = New Date(2007, 12, 31)
            '線段設定
            Dim bars As New List(Of BarInformation)
            bars.Add(New BarInformation("Row 1", New Date(2007, 12, 12), New Date(2007, 12, 16), Color.Aqua, Color.Khaki, 0))
            bars.Add(New BarInformation("Row 2", New Date(2007, 12, 13), New Date(2007, 12, 20), Color.AliceBlue, Color.Khaki, 1))
            bars.Add(New BarInformation("Row 3", New Date(2007, 12, 14), New Date(2007, 12, 24), Color.Violet, Color.Khaki, 2))
            bars.Add(New BarInformation("Row 4", New Date(2007, 12, 21), New Date(2007, 12, 22), Color.Yellow, Color.Khaki, 3))
            bars.Add(New BarInformation("Row 5", New Date(2007, 12, 17), New Date(2007, 12, 24), Color.LawnGreen, Color.Khaki, 4))

            ' Each bar is passed along with its own row text, times, colours and index; the bar
            ' object itself is also passed as the second argument.
            For Each bar As BarInformation In bars
                .AddChartBar(bar.RowText, bar, bar.FromTime, bar.ToTime, bar.Color, bar.HoverColor, bar.Index)
            Next
        End With
        Randomize()

    End Sub

    Private Sub 開發模板庫_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        A1 = 空間1.Location.X
        ' A2 is taken from 錨點1 instead of 空間2, because while zoomed 空間2 sits at A1 and its X no
        ' longer marks the normal position.
        A2 = 錨點1.Location.X
        B2 = 空間2.Location.Y
        ' While zoomed, the normal width is worked back from the stretched width. For example,
        ' with a width of 900 and A2 - A1 = 200, A3 becomes 700, so un-zooming restores a width
        ' that matches the resized form.
        If 空間1.Visible = False Then
            A3 = 空間2.Size.Width
            B3 = 空間2.Size.Height
            A3 -= (A2 - A1)
        End If
    End Sub

    ''' <summary>
    ''' Paints grid lines after each row. It draws one horizontal line along the row's bottom edge,
    ''' then vertical lines at running column boundaries reaching down to that edge.
    ''' </summary>
    Private Sub 工程進度表_dgv_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 工程進度表_dgv.RowPostPaint
        Dim G3 As Pen
        Dim Targetline As Integer
        Dim YLocalValue, BorderWidth1 As Integer
        Dim XLocalValue As Integer
        Dim Value1 As Integer
        Dim Value2 As Integer
        Dim Value3 As Integer
        Dim Value4 As Integer
        Dim Value5 As Integer
        Dim Value6 As Integer
        Dim Value7 As Integer
        Dim Value8 As Integer
        Dim Value9 As Integer
        Dim Value10 As Integer

        '在所调式的行距上，寫下九個變數，客製化掛上一條線來比對資料


        G3 = New Pen(Color.DarkGray, 1.0!)
        If e.RowIndex = 工程進度表_dgv.Rows.Count Then
            G3.Dispose()
            Exit Sub
        End If
        ' XLocalValue is where the cells start, after the row header if that is shown. The
        ' horizontal line ends at the total visible column width minus the horizontal scroll
        ' offset.
        If e.RowIndex <= 工程進度表_dgv.Rows.Count Then

            XLocalValue = CType(IIf(工程進度表_dgv.RowHeadersVisible, 工程進度表_dgv.RowHeadersWidth, 0), Integer)
            YLocalValue = e.RowBounds.Top + e.RowBounds.Height - 1
            BorderWidth1 = XLocalValue + 工程進度表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 工程進度表_dgv.HorizontalScrollingOffset

            '建立橫的格線
            e.Graphics.DrawLine(G3, XLocalValue, YLocalValue, BorderWidth1, YLocalValue)
            ' Targetline starts at 0, so it becomes the row's bottom Y, and each vertical line
            ' runs from the top of the grid down to this row.
            Targetline += YLocalValue
            ' Widths are read from columns 2–7 and 12–14. When column headers are hidden, every
            ' width is 0, so all vertical lines collapse onto XLocalValue.
            Value1 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(2).Width, 0), Integer)
            Value2 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(3).Width, 0), Integer)
            Value3 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(4).Width, 0), Integer)
            Value4 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(5).Width, 0), Integer)
            Value5 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(6).Width, 0), Integer)
            Value6 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(7).Width, 0), Integer)
            Value7 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(12).Width, 0), Integer)
            Value8 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(13).Width, 0), Integer)
            Value9 = CType(IIf(工程進度表_dgv.ColumnHeadersVisible, 工程進度表_dgv.Columns.Item(14).Width, 0), Integer)

            '建立直的格線

            If 工程進度表_dgv.Columns.Item(2).Visible = True Then
                Value10 = XLocalValue + Value1
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3 + Value4
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3 + Value4 + Value5
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3 + Value4 + Value5 + Value6
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3 + Value4 + Value5 + Value6 + Value7
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3 + Value4 + Value5 + Value6 + Value7 + Value8
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value1 + Value2 + Value3 + Value4 + Value5 + Value6 + Value7 + Value8 + Value9
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)
            Else
                ' With column 2 hidden, the boundaries start from column 3 and cover only columns
                ' 3–7, giving five lines.
                Value10 = XLocalValue + Value2
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)
                Value10 = XLocalValue + Value2 + Value3
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value2 + Value3 + Value4
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value2 + Value3 + Value4 + Value5
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)

                Value10 = XLocalValue + Value2 + Value3 + Value4 + Value5 + Value6
                e.Graphics.DrawLine(G3, Value10, 0, Value10, Targetline)
            End If
        Else
        End If
        G3.Dispose()

    End Sub

    Private Sub ZOOM_bt_Click(sender As Object, e As EventArgs) Handles ZOOM_bt.Click
        ' Zooming hides 空間1, moves 空間2 to 空間1's X and widens it by the gap. For example, A1 = 10,
        ' A2 = 210 and A3 = 500 give a width of 700 at X = 10. The current size is saved first so
        ' the else branch can restore it.
        If 空間1.Visible = True Then
            A3 = 空間2.Size.Width
            B3 = 空間2.Size.Height
            空間1.Visible = False
            空間2.Location = New Point(A1, B2)
            空間2.Size = New Point((A2 - A1) + A3, B3)
        Else
            空間1.Visible = True
            空間2.Location = New Point(A2, B2)
            空間2.Size = New Point(A3, B3)
        End If

    End Sub

    Private Sub 甘特圖計算_bt_Click(sender As Object, e As EventArgs) Handles 甘特圖計算_bt.Click
        ' Sets the same date range as Load and adds ten bars. Rows 6–10 repeat the times and
        ' colours of rows 1–5 with indexes 5–9.
        With GanttChart1
            '甘特圖時間設定
            .FromDate = New Date(2007, 11, 1)
            .ToDate = New Date(2007, 12, 31)
            '線段設定
            Dim bars As New List(Of BarInformation)
            bars.Add(New BarInformation("Row 1", New Date(2007, 12, 12), New Date(2007, 12, 16), Color.Aqua, Color.Khaki, 0))
            bars.Add(New BarInformation("Row 2", New Date(2007, 12, 13), New Date(2007, 12, 20), Color.AliceBlue, Color.Khaki, 1))
            bars.Add(New BarInformation("Row 3", New Date(2007, 12, 14), New Date(2007, 12, 24), Color.Violet, Color.Khaki, 2))
            bars.Add(New BarInformation("Row 4", New Date(2007, 12, 21), New Date(2007, 12, 22), Color.Yellow, Color.Khaki, 3))
            bars.Add(New BarInformation("Row 5", New Date(2007, 12, 17), New Date(2007, 12, 24), Color.LawnGreen, Color.Khaki, 4))
            bars.Add(New BarInformation("Row 6", New Date(2007, 12, 12), New Date(2007, 12, 16), Color.Aqua, Color.Khaki, 5))
            bars.Add(New BarInformation("Row 7", New Date(2007, 12, 13), New Date(2007, 12, 20), Color.AliceBlue, Color.Khaki, 6))
            bars.Add(New BarInformation("Row 8", New Date(2007, 12, 14), New Date(2007, 12, 24), Color.Violet, Color.Khaki, 7))
            bars.Add(New BarInformation("Row 9", New Date(2007, 12, 21), New Date(2007, 12, 22), Color.Yellow, Color.Khaki, 8))
            bars.Add(New BarInformation("Row 10", New Date(2007, 12, 17), New Date(2007, 12, 24), Color.LawnGreen, Color.Khaki, 9))
            For Each bar As BarInformation In bars
                .AddChartBar(bar.RowText, bar, bar.FromTime, bar.ToTime, bar.Color, bar.HoverColor, bar.Index)
            Next
        End With
    End Sub

    Private Sub 甘特圖清除_bt_Click(sender As Object, e As EventArgs) Handles 甘特圖清除_bt.Click
        ' Keeps the date range and removes every bar through RemoveBars; the local list is not
        ' used by the chart.
        With GanttChart1
            '甘特圖時間設定
            .FromDate = New Date(2007, 11, 1)
            .ToDate = New Date(2007, 12, 31)
            '線段設定
            Dim bars As New List(Of BarInformation)
            bars.Clear()
            .RemoveBars()
        End With
    End Sub

    Private Sub 甘特圖存檔_bt_Click(sender As Object, e As EventArgs) Handles 甘特圖存檔_bt.Click
        SaveImage(GanttChart1)
    End Sub

    Private Sub SaveImage(ByVal gantt As GanttChart)
        ' Suggests a file in the application folder. InputBox returns an empty string on Cancel or
        ' a cleared box, and that case ends without saving.
        Dim fileName As String = InputBox("Where to save the file?", "Save image", IO.Path.Combine(Application.StartupPath, "GanttChartTester.jpg"))
        If fileName.Length = 0 Then Exit Sub
        gantt.SaveImage(fileName)
        MsgBox("Picture saved", MsgBoxStyle.Information)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim 網址 As Uri = Nothing
        ' Navigates only when the text parses as an absolute URI, so partly typed addresses leave
        ' the browser where it is.
        If Uri.TryCreate(TextBox1.Text, UriKind.Absolute, 網址) Then
            WebBrowser1.Url = 網址
        End If
    End Sub

    Private Sub 修改群組_bt_Click(sender As Object, e As EventArgs) Handles 修改群組_bt.Click
        ' Toggles the floating panel, and BringToFront keeps it above the controls it overlaps
        ' when shown. Cancel_bt_Click applies the same toggle.
        If 視窗1_pl.Visible = False Then
            視窗1_pl.Visible = True
            視窗1_pl.BringToFront()
        Else
            視窗1_pl.Visible = False
        End If
    End Sub

    Private Sub Cancel_bt_Click(sender As Object, e As EventArgs) Handles Cancel_bt.Click
        If 視窗1_pl.Visible = False Then
            視窗1_pl.Visible = True
            視窗1_pl.BringToFront()
        Else
            視窗1_pl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Drag state for 視窗1_pl: the press point in the panel's own coordinates, plus whether the left
    ''' button is held.
    ''' </summary>
    Dim OldX As Long, OldY As Long, drag As Boolean

    Private Sub 物料群組1_Panel_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the panel, which moves with the pointer. Shifting by the offset
    ''' from the press point keeps the same spot under the cursor.
    ''' </summary>
    Private Sub 物料群組1_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseMove
        If drag = True Then
            視窗1_pl.Left += (e.X - OldX)
            視窗1_pl.Top += (e.Y - OldY)
        End If
    End Sub

    Private Sub 物料群組1_Panel_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseUp
        ' Any button release ends the drag, not only the left one.
        drag = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty input stops here, before 翻譯 is set or 執行翻譯 is called.
        If 輸入_tb.Text = "" Then
            MsgBox("沒有資料")
            Exit Sub
        End If
        翻譯 = Replace(輸入_tb.Text, Chr(13) + Chr(10), " ")
        ' The result is not returned here. 等待翻譯_tim polls for the output files instead.
        GOOGLE翻譯.MyModule2.執行翻譯()
        等待翻譯_tim.Enabled = True
    End Sub

    ''' <summary>
    ''' Waits until ch.txt exists, first relative to the current directory and then in the
    ''' application folder. It stops the timer before reading so the message shows once. The first
    ''' line of ch.txt, en.txt and in.txt fills the three result boxes. The other two files are read
    ''' from the same place as ch.txt once ch.txt is found there.
    ''' </summary>
    Private Sub 等待翻譯_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯_tim.Tick
        Dim fp As String
        Dim strLine As String
        Dim readline As StreamReader
        fp = Application.StartupPath
        If IO.File.Exists("ch.txt") = True Then
            等待翻譯_tim.Enabled = False
            readline = My.Computer.FileSystem.OpenTextFileReader("ch.txt")
            strLine = readline.ReadLine
            中文_tb.Text = strLine
            readline.Close()
            readline = My.Computer.FileSystem.OpenTextFileReader("en.txt")
            strLine = readline.ReadLine
            英文_tb.Text = strLine
            readline.Close()
            readline = My.Computer.FileSystem.OpenTextFileReader("in.txt")
            strLine = readline.ReadLine
            印尼文_tb.Text = strLine
            readline.Close()

            MsgBox("翻譯完成!")

        ElseIf IO.File.Exists(fp & "\ch.txt") = True Then
            等待翻譯_tim.Enabled = False
            readline = My.Computer.FileSystem.OpenTextFileReader(fp & "\ch.txt")
            strLine = readline.ReadLine
            中文_tb.Text = strLine
            readline.Close()
            readline = My.Computer.FileSystem.OpenTextFileReader(fp & "\en.txt")
            strLine = readline.ReadLine
            英文_tb.Text = strLine
            readline.Close()
            readline = My.Computer.FileSystem.OpenTextFileReader(fp & "\in.txt")
            strLine = readline.ReadLine
            印尼文_tb.Text = strLine
            readline.Close()

            MsgBox("翻譯完成!")
        End If
    End Sub

    ''' <summary>
    ''' Writes the translation test (input and its three languages) into a new Word document as a table.
    ''' </summary>
    Private Sub WORD_bt_Click(sender As Object, e As EventArgs)
        ' Word is late-bound through CreateObject and made visible so the user sees the new
        ' document.
        Oword = CreateObject("Word.Application")
        Oword.Visible = True
        Odoc = Oword.Documents.Add
        ' Four rows by two columns over the document's whole range. The loop fills titles in
        ' column 1 and texts in column 2, with Word's 1-based cell indexes offset from the 0-based
        ' arrays.
        Otable = Odoc.Tables.Add(Odoc.Range, 4, 2)
        Otable.Borders.Enable = True
        Dim 標題() As String = {"輸入", A1_lb.Text, A2_lb.Text, A3_lb.Text}
        Dim 內容() As String = {輸入_tb.Text, 中文_tb.Text, 英文_tb.Text, 印尼文_tb.Text}
        For i As Integer = 0 To 3
            Otable.Cell(i + 1, 1).Range.Text = 標題(i)
            Otable.Cell(i + 1, 2).Range.Text = 內容(i)
        Next
    End Sub

End Class
