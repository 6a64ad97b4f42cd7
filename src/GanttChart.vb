Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' One bar of the Gantt chart: its row text, period, colours and row index.
''' </summary>
Public Class BarInformation
    Public Property RowText As String
    Public Property FromTime As Date
    Public Property ToTime As Date
    Public Property Color As Color
    Public Property HoverColor As Color
    ''' <summary>
    ''' Zero-based row the bar is drawn in; bars that share an Index share a row.
    ''' </summary>
    Public Property Index As Integer
    Public Property Value As Object

    Public Sub New()
    End Sub

    Public Sub New(ByVal rowText As String, ByVal fromTime As Date, ByVal toTime As Date, ByVal color As Color, ByVal hoverColor As Color, ByVal index As Integer)
        Me.RowText = rowText
        Me.FromTime = fromTime
        Me.ToTime = toTime
        Me.Color = color
        Me.HoverColor = hoverColor
        Me.Index = index
    End Sub
End Class

''' <summary>
''' 甘特圖: draws one row per bar index between FromDate and ToDate, with a date header, row
''' titles on the left and the bars in their colours (HoverColor under the mouse).
''' </summary>
Public Class GanttChart
    Inherits Control

    ''' <summary>
    ''' The same list is returned by Bars. Changes made through Bars do not call Invalidate, unlike
    ''' AddChartBar.
    ''' </summary>
    Private ReadOnly 線段 As New List(Of BarInformation)
    Private ReadOnly 提示 As New ToolTip()
    ''' <summary>
    ''' The bar under the mouse: it is painted in HoverColor and it is the bar a drag moves.
    ''' </summary>
    Private 滑鼠下線段 As BarInformation
    ''' <summary>
    ''' 拖曳 is set on a left-button press over a bar and cleared on mouse up. 拖曳起點 is the x from
    ''' which the next drag step is measured.
    ''' </summary>
    Private 拖曳 As Boolean, 拖曳起點 As Integer

    Public Property FromDate As Date
    Public Property ToDate As Date
    Public Property AllowManualEditBar As Boolean
    Public Property DateFont As Font = New Font("Verdana", 8.0!)
    Public Property RowFont As Font = New Font("Verdana", 8.0!)
    Public Property TimeFont As Font = New Font("Verdana", 8.0!)
    ''' <summary>
    ''' Each string is added as its own line under the dates in the tooltip.
    ''' </summary>
    Public Property ToolTipText As New List(Of String)
    Public Property ToolTipTextTitle As String = ""

    Public Sub New()
        ' Layout depends on Width, so ResizeRedraw repaints the whole chart on every resize.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Color.White
    End Sub

    Public ReadOnly Property Bars As List(Of BarInformation)
        Get
            Return 線段
        End Get
    End Property

    Public Sub AddChartBar(ByVal rowText As String, ByVal barValue As Object, ByVal fromTime As Date, ByVal toTime As Date, ByVal color As Color, ByVal hoverColor As Color, ByVal rowIndex As Integer)
        Dim bar As New BarInformation(rowText, fromTime, toTime, color, hoverColor, rowIndex)
        bar.Value = barValue
        線段.Add(bar)
        Invalidate()
    End Sub

    ''' <summary>
    ''' The hovered bar is dropped too, so a removed bar can no longer be painted in HoverColor or
    ''' dragged.
    ''' </summary>
    Public Sub RemoveBars()
        線段.Clear()
        滑鼠下線段 = Nothing
        Invalidate()
    End Sub

    Public Sub SaveImage(ByVal filePath As String)
        ' The size is clamped to at least 1x1 so a control with zero size still yields a bitmap.
        Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(BackColor)
                繪製(g)
            End Using
            ' Any extension other than .png, .bmp or .gif is saved as JPEG.
            Dim 格式 As ImageFormat = ImageFormat.Jpeg
            Select Case IO.Path.GetExtension(filePath).ToLower
                Case ".png" : 格式 = ImageFormat.Png
                Case ".bmp" : 格式 = ImageFormat.Bmp
                Case ".gif" : 格式 = ImageFormat.Gif
            End Select
            bmp.Save(filePath, 格式)
        End Using
    End Sub

    ''' <summary>
    ''' The title column is the widest RowText plus 10 px, and never narrower than 60 px. It is
    ''' measured again on each paint and mouse move.
    ''' </summary>
    Private ReadOnly Property 標題寬 As Integer
        Get
            Dim w As Integer = 60
            Using g As Graphics = CreateGraphics()
                For Each b In 線段
                    w = Math.Max(w, CInt(g.MeasureString(b.RowText, RowFont).Width) + 10)
                Next
            End Using
            Return w
        End Get
    End Property

    Private Const 表頭高 As Integer = 40
    Private Const 列高 As Integer = 22

    ''' <summary>
    ''' Counts both end days: from the 1st to the 3rd gives 3. A ToDate before FromDate still gives
    ''' 1.
    ''' </summary>
    Private Function 天數() As Integer
        Return Math.Max(1, CInt((ToDate.Date - FromDate.Date).TotalDays) + 1)
    End Function

    Private Function 線段區域(ByVal b As BarInformation, ByVal 左 As Integer) As Rectangle
        Dim 每日 As Single = (Width - 左) / 天數()
        ' The end adds one day so ToTime's own day is covered. With Width 760, 左 60 and 7 days,
        ' each day is 100 px, and a bar on days 1 to 2 spans x 160 to 360.
        Dim x1 As Single = 左 + CSng((b.FromTime - FromDate.Date).TotalDays) * 每日
        Dim x2 As Single = 左 + CSng((b.ToTime - FromDate.Date).TotalDays + 1) * 每日
        ' Bars reaching outside the date range are clipped to the chart area; one wholly outside
        ' gets width 0 and is skipped when drawing.
        x1 = Math.Max(左, x1) : x2 = Math.Min(Width, x2)
        Return New Rectangle(CInt(x1), 表頭高 + b.Index * 列高 + 3, Math.Max(0, CInt(x2 - x1)), 列高 - 6)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        繪製(e.Graphics)
    End Sub

    Private Sub 繪製(ByVal g As Graphics)
        Dim 左 As Integer = 標題寬
        Dim 日數 As Integer = 天數()
        Dim 每日 As Single = (Width - 左) / 日數
        Dim 格線 As New Pen(Color.LightGray)
        ' Row count is the highest Index plus one, so unused indexes leave empty rows.
        Dim 列數 As Integer = 0
        For Each b In 線段
            列數 = Math.Max(列數, b.Index + 1)
        Next
        '表頭: 月份與日期
        Dim 上月 As Integer = -1
        For d As Integer = 0 To 日數 - 1
            Dim 日 As Date = FromDate.Date.AddDays(d)
            Dim x As Single = 左 + d * 每日
            If 日.Month <> 上月 Then
                g.DrawString(日.ToString("yyyy/MM"), DateFont, Brushes.Black, x + 2, 2)
                g.DrawLine(Pens.Gray, x, 0.0F, x, CSng(表頭高))
                上月 = 日.Month
            End If
            ' Day numbers appear only when a day column is at least as wide as "00".
            If 每日 >= g.MeasureString("00", TimeFont).Width Then
                g.DrawString(日.Day.ToString, TimeFont, Brushes.Black, x + 1, CSng(表頭高 / 2))
            End If
            g.DrawLine(格線, x, CSng(表頭高 / 2), x, CSng(表頭高 + 列數 * 列高))
        Next
        g.DrawLine(Pens.Gray, 0, 表頭高 - 1, Width, 表頭高 - 1)
        '列: 標題與線段
        For i As Integer = 0 To 列數 - 1
            g.DrawLine(格線, 0, 表頭高 + (i + 1) * 列高, Width, 表頭高 + (i + 1) * 列高)
        Next
        For Each b In 線段
            g.DrawString(b.RowText, RowFont, Brushes.Black, 3, 表頭高 + b.Index * 列高 + 4)
            Dim r As Rectangle = 線段區域(b, 左)
            If r.Width > 0 Then
                ' Reference comparison: only the exact hovered instance uses HoverColor.
                Using br As New SolidBrush(If(b Is 滑鼠下線段, b.HoverColor, b.Color))
                    g.FillRectangle(br, r)
                End Using
                g.DrawRectangle(Pens.DimGray, r)
            End If
        Next
        g.DrawLine(Pens.Gray, 左 - 1, 0, 左 - 1, 表頭高 + 列數 * 列高)
        格線.Dispose()
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim 左 As Integer = 標題寬
        If 拖曳 AndAlso 滑鼠下線段 IsNot Nothing Then
            ' Day steps are floored: with 100 px per day, +250 px moves 2 days while −30 px
            ' already moves −1. After a move the start resets to the current x.
            Dim 移動 As Integer = CInt(Math.Floor((e.X - 拖曳起點) / ((Width - 左) / 天數())))
            If 移動 <> 0 Then
                滑鼠下線段.FromTime = 滑鼠下線段.FromTime.AddDays(移動)
                滑鼠下線段.ToTime = 滑鼠下線段.ToTime.AddDays(移動)
                拖曳起點 = e.X
                Invalidate()
            End If
            ' Hit testing is skipped while dragging, so the dragged bar stays the hovered one.
            Exit Sub
        End If
        Dim 目前 As BarInformation = Nothing
        For Each b In 線段
            ' Overlapping bars: the last one in the list wins.
            If 線段區域(b, 左).Contains(e.Location) Then 目前 = b
        Next
        ' Tooltip and repaint happen only when the hovered bar changes, not on every move.
        If 目前 IsNot 滑鼠下線段 Then
            滑鼠下線段 = 目前
            If 目前 Is Nothing Then
                提示.Hide(Me)
            Else
                Dim 文字 As String = 目前.RowText & vbCrLf & 目前.FromTime.ToString("yyyy/MM/dd") & " - " & 目前.ToTime.ToString("yyyy/MM/dd")
                If ToolTipText IsNot Nothing AndAlso ToolTipText.Count > 0 Then 文字 &= vbCrLf & String.Join(vbCrLf, ToolTipText)
                提示.ToolTipTitle = ToolTipTextTitle
                提示.Show(文字, Me, e.X + 12, e.Y + 12)
            End If
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' A drag starts only if editing is allowed and a bar is already hovered.
        If AllowManualEditBar AndAlso 滑鼠下線段 IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
            拖曳 = True
            拖曳起點 = e.X
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        拖曳 = False
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        ' During a drag the hover is kept, so the bar can still be moved after the pointer leaves
        ' and returns.
        If Not 拖曳 AndAlso 滑鼠下線段 IsNot Nothing Then
            滑鼠下線段 = Nothing
            提示.Hide(Me)
            Invalidate()
        End If
    End Sub
End Class
