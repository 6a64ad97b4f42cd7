' Stand-in for Microsoft Excel (a host program that is not on this machine): keeps the values the program writes into cells (formulas as their text) and writes each sheet as tab-separated text to <temp>/Excel/<book>.<sheet>.tsv while the application is Visible, and the whole workbook to the SaveAs path; formatting is kept on the objects only.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application"), ComVisible(True)>
    Public Class Application
        Private _visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Public ReadOnly Property ActiveWindow As New Window
        Public Property DisplayAlerts As Boolean = True
        Public Property WindowState As XlWindowState = XlWindowState.xlNormal
        Public Property ActiveWorkbook As Workbook
        Private _selection As Object

        ''' <summary>The range last selected; before any Select, the active sheet's cell A1, as in Excel.</summary>
        Public Property Selection As Object
            Get
                If _selection Is Nothing AndAlso ActiveWorkbook?.ActiveSheet IsNot Nothing Then Return ActiveWorkbook.ActiveSheet.Cells(1, 1)
                Return _selection
            End Get
            Set(value As Object)
                _selection = value
            End Set
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ''' <summary>Showing the application writes every workbook to the temp folder; while shown, each change rewrites it.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each b In Workbooks.Items
                    b.Refresh()
                Next
            End Set
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveWorkbook?.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Cells
            End Get
        End Property
    End Class

    Public Class Workbooks
        Private Shared 序號 As Integer
        Friend ReadOnly Items As New List(Of Workbook)
        Private ReadOnly App As Application

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        ''' <summary>A new workbook holds one sheet and becomes the active workbook.</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            序號 += 1
            Dim b As New Workbook(App, "Book" & 序號)
            Items.Add(b)
            App.ActiveWorkbook = b
            b.Worksheets.Add()
            Return b
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                ' A name that no workbook has makes First throw InvalidOperationException, and an
                ' index outside 1 to Count gives ArgumentOutOfRangeException, where Excel raises a
                ' COMException for both.
                If TypeOf Index Is String Then Return Items.First(Function(b) b.Name = CStr(Index))
                Return Items(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Workbook
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Name As String
        Public ReadOnly Property Worksheets As Sheets
        Public Property ActiveSheet As Worksheet

        Friend Sub New(app As Application, name As String)
            Application = app
            Me.Name = name
            Worksheets = New Sheets(Me)
        End Sub

        Public Sub Activate()
            Application.ActiveWorkbook = Me
        End Sub

        ''' <summary>Writes every sheet as a "[name]" line followed by its rows of tab-separated cells.</summary>
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing)
            Dim sb As New StringBuilder
            For Each s In Worksheets.Items
                sb.Append("[").Append(s.Name).Append("]").Append(vbLf).Append(s.ToText())
            Next
            ' FileFormat is ignored, so the file is always this plain text whatever its extension,
            ' whereas Excel writes the format asked for, such as an .xlsx workbook.
            File.WriteAllText(CStr(Filename), sb.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>While the application is shown, each sheet is kept as &lt;temp&gt;/Excel/&lt;book&gt;.&lt;sheet&gt;.tsv.</summary>
        Friend Sub Refresh()
            If Not Application.Visible Then Return
            Dim dir = Path.Combine(Path.GetTempPath(), "Excel")
            Directory.CreateDirectory(dir)
            For Each s In Worksheets.Items
                File.WriteAllText(Path.Combine(dir, Name & "." & s.Name & ".tsv"), s.ToText(), New UTF8Encoding(False))
            Next
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet)
        Private ReadOnly Book As Workbook

        Friend Sub New(book As Workbook)
            Me.Book = book
        End Sub

        ''' <summary>Adds a sheet before the active one (or before/after the sheet given) and activates it.</summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Worksheet
            ' Count and Type are ignored, so each call adds one sheet, where Excel adds Count
            ' sheets.
            Dim n = 1
            Do While Items.Any(Function(x) x.Name = "Sheet" & n)
                n += 1
            Loop
            Dim s As New Worksheet(Book, "Sheet" & n)
            Dim at = If(Book.ActiveSheet Is Nothing, 0, Items.IndexOf(Book.ActiveSheet))
            If TypeOf Before Is Worksheet Then at = Items.IndexOf(Before)
            If TypeOf After Is Worksheet Then at = Items.IndexOf(After) + 1
            Items.Insert(at, s)
            s.Activate()
            Book.Refresh()
            Return s
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                ' As with Workbooks, a missing name or index throws a .NET exception here, not the
                ' COMException Excel raises.
                If TypeOf Index Is String Then Return Items.First(Function(s) s.Name = CStr(Index))
                Return Items(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend Const 最大列 As Integer = 1048576, 最大欄 As Integer = 16384
        Private ReadOnly 值 As New Dictionary(Of Long, Object)
        Public ReadOnly Property Parent As Workbook
        Public Property Name As String
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property ProtectContents As Boolean
        Public Property EnableSelection As Object = 0

        Friend Sub New(book As Workbook, name As String)
            Parent = book
            Me.Name = name
        End Sub

        Public Sub Activate()
            Parent.ActiveSheet = Me
            Parent.Activate()
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 最大列, 最大欄)
            End Get
        End Property

        ''' <summary>An address such as "A1", "A2:I2", "1:1" or "C:D", or two corner cells.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a = 取範圍(Cell1)
                If Cell2 Is Nothing Then Return a
                Dim b = 取範圍(Cell2)
                Return New Range(Me, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.LastRow, b.LastRow), Math.Max(a.LastColumn, b.LastColumn))
            End Get
        End Property

        Public ReadOnly Property Rows(Optional Index As Object = Nothing) As Range
            Get
                If Index Is Nothing Then Return Cells
                If TypeOf Index Is String Then Return 取範圍(Index)
                Return New Range(Me, CInt(Index), 1, CInt(Index), 最大欄)
            End Get
        End Property

        Public ReadOnly Property Columns(Optional Index As Object = Nothing) As Range
            Get
                If Index Is Nothing Then Return Cells
                If TypeOf Index Is String Then Return 取範圍(Index)
                Return New Range(Me, 1, CInt(Index), 最大列, CInt(Index))
            End Get
        End Property

        ''' <summary>With Contents, later writes to the sheet's cells fail as they do on a protected sheet.</summary>
        Public Sub Protect(Optional Password As Object = Nothing, Optional DrawingObjects As Object = Nothing, Optional Contents As Object = Nothing, Optional Scenarios As Object = Nothing)
            ' Password is not kept, and protection blocks writes to every cell, including the
            ' unlocked cells that Excel would leave editable.
            _ProtectContents = Contents Is Nothing OrElse CBool(Contents)
        End Sub

        Private Function 取範圍(cell As Object) As Range
            If TypeOf cell Is Range Then Return DirectCast(cell, Range)
            Dim 部分 = CStr(cell).Replace("$", "").ToUpperInvariant().Split(":"c)
            Dim r1 = 1, c1 = 1, r2 = 最大列, c2 = 最大欄
            解析(部分(0), r1, c1, r2, c2, True)
            解析(部分(部分.Length - 1), r1, c1, r2, c2, False)
            Return New Range(Me, r1, c1, r2, c2)
        End Function

        ''' <summary>"B7" gives row and column, "B" a column only, "7" a row only.</summary>
        Private Shared Sub 解析(s As String, ByRef r1 As Integer, ByRef c1 As Integer, ByRef r2 As Integer, ByRef c2 As Integer, 起點 As Boolean)
            Dim 欄 = 0, 列 = 0
            For Each ch In s.Trim()
                ' Any character that is not a letter is read as a digit without a check, so a
                ' malformed address gives some range where Excel would raise an error, and a name
                ' such as "Total" becomes a column number.
                If Char.IsLetter(ch) Then 欄 = 欄 * 26 + (AscW(ch) - AscW("A"c) + 1) Else 列 = 列 * 10 + (AscW(ch) - AscW("0"c))
            Next
            If 欄 = 0 AndAlso 列 = 0 Then Throw New COMException("Invalid range address: " & s)
            If 起點 Then
                If 欄 > 0 Then c1 = 欄
                If 列 > 0 Then r1 = 列
            Else
                If 欄 > 0 Then c2 = 欄
                If 列 > 0 Then r2 = 列
            End If
        End Sub

        Friend Function 取值(r As Integer, c As Integer) As Object
            Dim v As Object = Nothing
            值.TryGetValue(CLng(r) * 最大欄 + c, v)
            Return v
        End Function

        Friend Sub 設值(r As Integer, c As Integer, v As Object)
            If ProtectContents Then Throw New COMException("The cell you are trying to change is on a protected sheet.")
            If v Is Nothing OrElse TypeOf v Is DBNull Then 值.Remove(CLng(r) * 最大欄 + c) Else 值(CLng(r) * 最大欄 + c) = v
        End Sub

        Friend Sub 已變更()
            Parent.Refresh()
        End Sub

        ''' <summary>Rows 1 to the last used row, columns 1 to the last used column, tab-separated.</summary>
        Friend Function ToText() As String
            Dim 末列 = 0, 末欄 = 0
            For Each k In 值.Keys
                末列 = Math.Max(末列, CInt((k - 1) \ 最大欄))
                末欄 = Math.Max(末欄, CInt((k - 1) Mod 最大欄) + 1)
            Next
            Dim sb As New StringBuilder
            For r = 1 To 末列
                For c = 1 To 末欄
                    If c > 1 Then sb.Append(vbTab)
                    sb.Append(文字(取值(r, c)))
                Next
                sb.Append(vbLf)
            Next
            Return sb.ToString()
        End Function

        Private Shared Function 文字(v As Object) As String
            If v Is Nothing Then Return ""
            Dim s As String
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                s = d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture)
            ElseIf TypeOf v Is Boolean Then
                s = If(CBool(v), "TRUE", "FALSE")
            Else
                s = Convert.ToString(v, CultureInfo.InvariantCulture)
            End If
            Return s.Replace(vbCrLf, "\n").Replace(vbLf, "\n").Replace(vbCr, "\n").Replace(vbTab, "\t")
        End Function
    End Class

    Public Class Range
        Public ReadOnly Property Worksheet As Worksheet
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Friend ReadOnly LastRow, LastColumn As Integer
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior
        Private ReadOnly 框線 As New Dictionary(Of Integer, Border)
        Public Property RowHeight As Object
        Public Property ColumnWidth As Object
        Public Property HorizontalAlignment As Object
        Public Property VerticalAlignment As Object
        Public Property WrapText As Object
        Public Property Orientation As Object
        Public Property AddIndent As Object
        Public Property IndentLevel As Object
        Public Property ShrinkToFit As Object
        Public Property ReadingOrder As Object
        Public Property MergeCells As Object = False
        Public Property NumberFormatLocal As Object

        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Worksheet = sheet
            Row = r1 : Column = c1 : LastRow = r2 : LastColumn = c2
        End Sub

        ''' <summary>Cells(row, column) counts from this range's top-left cell; a single index runs along the rows.</summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Dim r, c As Integer
                If ColumnIndex Is Nothing Then
                    Dim 寬 = LastColumn - Column + 1
                    r = Row + (CInt(RowIndex) - 1) \ 寬 : c = Column + (CInt(RowIndex) - 1) Mod 寬
                Else
                    r = Row + CInt(RowIndex) - 1 : c = Column + CInt(ColumnIndex) - 1
                End If
                Return New Range(Worksheet, r, c, r, c)
            End Get
            Set(value As Object)
                DirectCast(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ''' <summary>One cell gives its value, several a 1-based two-dimensional array; setting a single value fills every cell.</summary>
        Public Property Value As Object
            Get
                If Row = LastRow AndAlso Column = LastColumn Then Return Worksheet.取值(Row, Column)
                Dim a = DirectCast(Array.CreateInstance(GetType(Object), {LastRow - Row + 1, LastColumn - Column + 1}, {1, 1}), Object(,))
                For r = Row To LastRow
                    For c = Column To LastColumn
                        a(r - Row + 1, c - Column + 1) = Worksheet.取值(r, c)
                    Next
                Next
                Return a
            End Get
            Set(value As Object)
                If TypeOf value Is Range Then value = DirectCast(value, Range).Value
                Dim a = TryCast(value, Array)
                For r = Row To LastRow
                    For c = Column To LastColumn
                        ' A one-dimensional array fails this test and is stored whole in each
                        ' cell, while Excel writes its items across each row; cells beyond a
                        ' smaller two-dimensional array keep their values here, where Excel fills
                        ' them with #N/A.
                        If a IsNot Nothing AndAlso a.Rank = 2 Then
                            Dim i = r - Row + a.GetLowerBound(0), j = c - Column + a.GetLowerBound(1)
                            If i <= a.GetUpperBound(0) AndAlso j <= a.GetUpperBound(1) Then Worksheet.設值(r, c, a.GetValue(i, j))
                        Else
                            Worksheet.設值(r, c, value)
                        End If
                    Next
                Next
                Worksheet.已變更()
            End Set
        End Property

        Public Property Formula As Object
            Get
                ' A formula is kept as its text and never calculated, so reading Value after
                ' writing "=SUM(A1:A3)" gives that string, where Excel gives the result.
                Return Value
            End Get
            Set(value As Object)
                Me.Value = value
            End Set
        End Property

        ''' <summary>As in Excel, only a range on the active sheet of the active workbook can be selected.</summary>
        Public Sub [Select]()
            Dim app = Worksheet.Parent.Application
            If app.ActiveWorkbook IsNot Worksheet.Parent OrElse Worksheet.Parent.ActiveSheet IsNot Worksheet Then
                Throw New COMException("Select method of Range class failed")
            End If
            app.Selection = Me
        End Sub

        ''' <summary>Marks the range merged; cell values are left as they are.</summary>
        Public Sub Merge(Optional Across As Object = Nothing)
            ' Across is ignored, so the whole range is marked as one area; Excel with Across True
            ' merges each row separately, and on merging it keeps only the upper-left value.
            MergeCells = True
        End Sub

        Public ReadOnly Property Borders(Optional Index As Object = Nothing) As Border
            Get
                ' Without an index this gives a Border of its own, so setting it leaves the edge
                ' borders unchanged, whereas Excel's Borders collection applies the setting to the
                ' range's borders.
                Dim k = If(Index Is Nothing, 0, CInt(Index))
                If Not 框線.ContainsKey(k) Then 框線(k) = New Border
                Return 框線(k)
            End Get
        End Property
    End Class

    Public Class Font
        Public Property Name As Object
        Public Property Size As Object
        Public Property Bold As Object = False
        Public Property Italic As Object = False
        Public Property Strikethrough As Object = False
        Public Property Superscript As Object = False
        Public Property Subscript As Object = False
        Public Property OutlineFont As Object = False
        Public Property Shadow As Object = False
        Public Property Underline As Object = XlUnderlineStyle.xlUnderlineStyleNone
        Public Property Color As Object
        Public Property ThemeColor As Object
        Public Property TintAndShade As Object = 0
        Public Property ThemeFont As Object = XlThemeFont.xlThemeFontNone
    End Class

    Public Class Interior
        Public Property Pattern As Object = Constants.xlNone
        Public Property PatternColorIndex As Object = Constants.xlAutomatic
        Public Property Color As Object
        Public Property ThemeColor As Object
        Public Property TintAndShade As Object = 0
        Public Property PatternTintAndShade As Object = 0
    End Class

    Public Class Border
        Public Property LineStyle As Object = Constants.xlNone
        Public Property Weight As Object = XlBorderWeight.xlThin
        Public Property ColorIndex As Object = Constants.xlAutomatic
        Public Property Color As Object
        Public Property TintAndShade As Object = 0
    End Class

    Public Class PageSetup
        Public Property PrintArea As String = ""
    End Class

    Public Class Window
        Public Property DisplayGridlines As Boolean = True
    End Class

    Public Enum XlWindowState
        xlMaximized = -4137
        xlMinimized = -4140
        xlNormal = -4143
    End Enum

    Public Enum Constants
        xlNone = -4142
        xlAutomatic = -4105
        xlSolid = 1
        xlGeneral = 1
        xlBoth = 1
        xlCenter = -4108
        xlLeft = -4131
        xlRight = -4152
        xlContext = -5002
    End Enum

    Public Enum XlUnderlineStyle
        xlUnderlineStyleNone = -4142
        xlUnderlineStyleSingle = 2
    End Enum

    Public Enum XlThemeColor
        xlThemeColorLight1 = 2
        xlThemeColorAccent1 = 5
    End Enum

    Public Enum XlThemeFont
        xlThemeFontNone = 0
    End Enum

    Public Enum XlBordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
        xlLineStyleNone = -4142
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
        xlMedium = -4138
    End Enum

End Namespace
