' Stand-in for System.Windows.Forms.DataVisualization (Chart), whose Mono build throws NotImplementedException: draws column and line series over indexed X categories.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Linq
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Only Line and Column exist here. Their numbers match the library's enum, but every other
    ''' chart type is missing.
    ''' </summary>
    Public Enum SeriesChartType
        Line = 3
        Column = 10
    End Enum

    Public MustInherit Class ChartNamedElement
        Private _name As String = ""
        Friend Owner As Chart
        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
                Changed()
            End Set
        End Property
        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)
        Friend ReadOnly Owner As Chart
        Friend Sub New(owner As Chart)
            Me.Owner = owner
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found = Me.FirstOrDefault(Function(x) x.Name = name)
                If found Is Nothing Then Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the '" & GetType(T).Name & "Collection'.")
                Return found
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If Me.Any(Function(x) x.Name = item.Name) Then Throw New ArgumentException("A chart element with the name '" & item.Name & "' already exists in the '" & GetType(T).Name & "Collection'.")
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            Owner.Invalidate()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            item.Owner = Owner
            MyBase.SetItem(index, item)
            Owner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            Owner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each x In Me : x.Owner = Nothing : Next
            MyBase.ClearItems()
            Owner.Invalidate()
        End Sub
    End Class

    Public Class Axis
        Private _minimum As Double = Double.NaN
        Friend Area As ChartArea
        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(value As Double)
                _minimum = value
                Area.Changed()
            End Set
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis With {.Area = Me}
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class DataPointCollection
        Private ReadOnly _series As Series
        Friend ReadOnly Labels As New List(Of String)
        Friend ReadOnly Values As New List(Of Double)   ' NaN = empty point
        Friend Sub New(series As Series)
            _series = series
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Values.Count
            End Get
        End Property
        ''' <summary>
        ''' A Date X value only becomes a short-date label at the next index. Dates are therefore
        ''' spaced evenly in the order added, unlike the library, which places them on a date scale.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Dim y As Double
            If yValue Is Nothing OrElse TypeOf yValue Is DBNull OrElse Not Double.TryParse(Convert.ToString(yValue, CultureInfo.CurrentCulture), NumberStyles.Any, CultureInfo.CurrentCulture, y) Then y = Double.NaN
            Labels.Add(If(TypeOf xValue Is Date, CDate(xValue).ToShortDateString(), Convert.ToString(xValue, CultureInfo.CurrentCulture)))
            Values.Add(y)
            _series.Changed()
            Return Values.Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Private _chartType As SeriesChartType = SeriesChartType.Column
        Private _inLegend As Boolean = True
        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub
        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartType As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(value As SeriesChartType)
                _chartType = value
                Changed()
            End Set
        End Property
        Public Property IsVisibleInLegend As Boolean
            Get
                Return _inLegend
            End Get
            Set(value As Boolean)
                _inLegend = value
                Changed()
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub
        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly 調色盤 As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221)}
        Private _initializing As Boolean

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Series As SeriesCollection

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            Series = New SeriesCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _initializing Then Return
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-8, -8)
            Dim 全部 = Series.ToList()
            Dim 色 = Function(s As Charting.Series) 調色盤(全部.IndexOf(s) Mod 調色盤.Length)
            Dim fh = Font.Height

            ' Legend docked at the right, outside the plot
            Dim 圖例 = 全部.Where(Function(s) s.IsVisibleInLegend).ToList()
            ' Every series with IsVisibleInLegend goes into one legend box at the right once any
            ' Legend exists. The library's Legend docking and its per-series Legend assignment are
            ' not modelled.
            If Legends.Count > 0 AndAlso 圖例.Count > 0 Then
                Dim w = CInt(圖例.Max(Function(s) g.MeasureString(s.Name, Font).Width)) + fh + 12
                Dim box As New Rectangle(area.Right - w, area.Top, w, 圖例.Count * (fh + 4) + 4)
                For i = 0 To 圖例.Count - 1
                    Dim y0 = box.Top + 4 + i * (fh + 4)
                    Using b As New SolidBrush(色(圖例(i)))
                        If 圖例(i).ChartType = SeriesChartType.Line Then
                            g.FillRectangle(b, box.Left + 4, y0 + fh \ 2 - 1, fh, 3)
                        Else
                            g.FillRectangle(b, box.Left + 4, y0 + 2, fh, fh - 4)
                        End If
                    End Using
                    g.DrawString(圖例(i).Name, Font, Brushes.Black, box.Left + fh + 8, y0)
                Next
                area.Width -= w + 8
            End If
            If ChartAreas.Count = 0 OrElse area.Width < 20 OrElse area.Height < 20 Then Return

            ' Y range from the data, starting at zero, on a 1-2-5 step
            Dim 值 = 全部.SelectMany(Function(s) s.Points.Values).Where(Function(v) Not Double.IsNaN(v)).ToList()
            Dim yMin = Math.Min(0, If(值.Count > 0, 值.Min(), 0)), yMax = Math.Max(0, If(值.Count > 0, 值.Max(), 0))
            If yMax = yMin Then yMax = yMin + 1
            Dim raw = (yMax - yMin) / 5, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim 間隔 = {1.0, 2.0, 5.0, 10.0}.Select(Function(k) k * mag).First(Function(v) v >= raw)
            yMin = Math.Floor(yMin / 間隔) * 間隔 : yMax = Math.Ceiling(yMax / 間隔) * 間隔
            Dim lw = 0
            For v = yMin To yMax + 間隔 / 2 Step 間隔
                lw = Math.Max(lw, CInt(g.MeasureString(v.ToString("G"), Font).Width))
            Next
            Dim plot As New Rectangle(area.Left + lw + 4, area.Top + fh \ 2, area.Width - lw - 4, area.Height - fh \ 2 - fh - 6)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim Yof = Function(v As Double) CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)
            For v = yMin To yMax + 間隔 / 2 Step 間隔
                Dim y = Yof(v)
                g.DrawLine(Pens.LightGray, plot.Left, y, plot.Right, y)
                Dim s = v.ToString("G")
                g.DrawString(s, Font, Brushes.Black, plot.Left - 4 - g.MeasureString(s, Font).Width, y - fh / 2.0F)
            Next

            ' X: points indexed 1..n in the order added, axis from Minimum (default 0) to n+1
            Dim n = If(全部.Count > 0, 全部.Max(Function(s) s.Points.Count), 0)
            ' Every series is drawn against the first ChartArea, and only that area's
            ' AxisX.Minimum is read. The library puts each series in the area named by its
            ' ChartArea property.
            Dim axisX = ChartAreas(0).AxisX
            Dim xMin = If(Double.IsNaN(axisX.Minimum), 0.0, axisX.Minimum), xMax = Math.Max(n + 1.0, xMin + 1)
            Dim 格寬 = CSng(plot.Width / (xMax - xMin))
            Dim Xof = Function(i As Integer) CSng(plot.Left + (i - xMin) * 格寬)
            If n > 0 Then
                Dim 標籤 = 全部.First(Function(s) s.Points.Count = n).Points.Labels
                Dim 標寬 = 標籤.Max(Function(s) g.MeasureString(s, Font).Width) + 4
                Dim 跳 = Math.Max(1, CInt(Math.Ceiling(標寬 / 格寬)))
                For i = 1 To n Step 跳
                    Dim x = Xof(i)
                    If x < plot.Left OrElse x > plot.Right Then Continue For
                    g.DrawLine(Pens.Black, x, plot.Bottom, x, plot.Bottom + 4)
                    g.DrawString(標籤(i - 1), Font, Brushes.Black, x - g.MeasureString(標籤(i - 1), Font).Width / 2, plot.Bottom + 5)
                Next
            End If

            g.SetClip(Rectangle.Inflate(plot, 3, 3))
            Dim 長條 = 全部.Where(Function(s) s.ChartType = SeriesChartType.Column).ToList()
            Dim 條寬 = 格寬 * 0.8F / Math.Max(1, 長條.Count)
            Dim 零 = Yof(Math.Max(yMin, Math.Min(0, yMax)))
            For j = 0 To 長條.Count - 1
                Using b As New SolidBrush(色(長條(j)))
                    For i = 0 To 長條(j).Points.Count - 1
                        Dim v = 長條(j).Points.Values(i)
                        If Double.IsNaN(v) Then Continue For
                        Dim y = Yof(v)
                        g.FillRectangle(b, Xof(i + 1) - 格寬 * 0.4F + j * 條寬, Math.Min(y, 零), 條寬, Math.Abs(零 - y))
                    Next
                End Using
            Next
            For Each s In 全部.Where(Function(x) x.ChartType = SeriesChartType.Line)
                Dim 點 As New List(Of PointF)
                Using p As New Pen(色(s), 2)
                    For i = 0 To s.Points.Count
                        Dim v = If(i < s.Points.Count, s.Points.Values(i), Double.NaN)
                        If Not Double.IsNaN(v) Then 點.Add(New PointF(Xof(i + 1), Yof(v))) : Continue For
                        If 點.Count = 1 Then g.FillEllipse(p.Brush, 點(0).X - 2, 點(0).Y - 2, 4, 4)
                        If 點.Count > 1 Then g.DrawLines(p, 點.ToArray())
                        點.Clear()
                    Next
                End Using
            Next
            g.ResetClip()
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
        End Sub
    End Class

End Namespace
