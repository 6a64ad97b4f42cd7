' Stand-in for Microsoft Word (a host program that is not on this machine): keeps each document's text and tables and writes them as plain text to <temp>/Word/<document>.txt while the application is Visible, and to the SaveAs path.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Word

    <ProgId("Word.Application"), ComVisible(True)>
    Public Class Application
        Private _visible As Boolean
        Public ReadOnly Property Documents As New Documents(Me)
        Public Property ActiveDocument As Document

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each d In Documents.Items
                    d.Refresh()
                Next
            End Set
        End Property

        Public Sub Quit(Optional SaveChanges As Object = Nothing)
            Documents.Items.Clear()
            ActiveDocument = Nothing
        End Sub
    End Class

    Public Class Documents
        Private Shared 序號 As Integer
        Friend ReadOnly Items As New List(Of Document)
        Private ReadOnly App As Application

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Document
            序號 += 1
            Dim d As New Document(App, "Document" & 序號)
            Items.Add(d)
            App.ActiveDocument = d
            d.Refresh()
            Return d
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Document
            Get
                Return Items(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Document
        Friend ReadOnly 文字 As New StringBuilder
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Name As String
        Public ReadOnly Property Tables As New Tables(Me)

        Friend Sub New(app As Application, name As String)
            Application = app
            Me.Name = name
        End Sub

        Public ReadOnly Property Content As Range
            Get
                Return Range()
            End Get
        End Property

        ''' <summary>Characters Start to End of the document text (all of it when not given).</summary>
        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Dim s = If(Start Is Nothing, 0, CInt(Start))
            Dim 長 = If([End] Is Nothing, -1, CInt([End]) - s)
            Return New Range(Me,
                Function() 文字.ToString(s, If(長 < 0, 文字.Length - s, Math.Min(長, 文字.Length - s))),
                Sub(t)
                    Dim n = If(長 < 0, 文字.Length - s, Math.Min(長, 文字.Length - s))
                    文字.Remove(s, n).Insert(s, t)
                    長 = t.Length
                End Sub)
        End Function

        ''' <summary>The text, then each table as a "[Table n]" line and its rows of tab-separated cells.</summary>
        Public Sub SaveAs(FileName As Object, Optional FileFormat As Object = Nothing)
            File.WriteAllText(CStr(FileName), ToText(), New UTF8Encoding(False))
        End Sub

        Public Sub SaveAs2(FileName As Object, Optional FileFormat As Object = Nothing)
            SaveAs(FileName, FileFormat)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            Application.Documents.Items.Remove(Me)
            If Application.ActiveDocument Is Me Then Application.ActiveDocument = Application.Documents.Items.LastOrDefault()
        End Sub

        Friend Function ToText() As String
            Dim sb As New StringBuilder(文字.ToString())
            If sb.Length > 0 AndAlso sb(sb.Length - 1) <> vbLf Then sb.Append(vbLf)
            For i = 0 To Tables.Items.Count - 1
                sb.Append("[Table ").Append(i + 1).Append("]").Append(vbLf)
                Dim t = Tables.Items(i)
                For r = 0 To t.格.GetUpperBound(0)
                    For c = 0 To t.格.GetUpperBound(1)
                        If c > 0 Then sb.Append(vbTab)
                        sb.Append(t.格(r, c).Replace(vbCr, "\n").Replace(vbLf, "\n").Replace(vbTab, "\t"))
                    Next
                    sb.Append(vbLf)
                Next
            Next
            Return sb.ToString()
        End Function

        Friend Sub Refresh()
            If Not Application.Visible Then Return
            Dim dir = Path.Combine(Path.GetTempPath(), "Word")
            Directory.CreateDirectory(dir)
            File.WriteAllText(Path.Combine(dir, Name & ".txt"), ToText(), New UTF8Encoding(False))
        End Sub
    End Class

    Public Class Range
        Private ReadOnly 讀 As Func(Of String)
        Private ReadOnly 寫 As Action(Of String)
        Private ReadOnly Doc As Document

        Friend Sub New(doc As Document, 讀 As Func(Of String), 寫 As Action(Of String))
            Me.Doc = doc : Me.讀 = 讀 : Me.寫 = 寫
        End Sub

        Public Property Text As String
            Get
                Return 讀()
            End Get
            Set(value As String)
                寫(If(value, ""))
                Doc.Refresh()
            End Set
        End Property

        Public Sub InsertAfter(Text As String)
            Me.Text = 讀() & Text
        End Sub
    End Class

    Public Class Tables
        Friend ReadOnly Items As New List(Of Table)
        Private ReadOnly Doc As Document

        Friend Sub New(doc As Document)
            Me.Doc = doc
        End Sub

        ''' <summary>The new table is kept after the document text (its place in the text is not tracked).</summary>
        Public Function Add(Range As Range, NumRows As Integer, NumColumns As Integer, Optional DefaultTableBehavior As Object = Nothing, Optional AutoFitBehavior As Object = Nothing) As Table
            Dim t As New Table(Doc, NumRows, NumColumns)
            Items.Add(t)
            Doc.Refresh()
            Return t
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As Table
            Get
                Return Items(Index - 1)
            End Get
        End Property
    End Class

    Public Class Table
        Friend 格 As String(,)
        Private ReadOnly Doc As Document
        Public ReadOnly Property Borders As New Borders

        Friend Sub New(doc As Document, rows As Integer, columns As Integer)
            Me.Doc = doc
            格 = New String(rows - 1, columns - 1) {}
            For r = 0 To rows - 1
                For c = 0 To columns - 1
                    格(r, c) = ""
                Next
            Next
        End Sub

        Public Function Cell(Row As Integer, Column As Integer) As Cell
            Return New Cell(New Range(Doc, Function() 格(Row - 1, Column - 1), Sub(t) 格(Row - 1, Column - 1) = t))
        End Function
    End Class

    Public Class Borders
        Public Property Enable As Object = False
    End Class

    Public Class Cell
        Public ReadOnly Property Range As Range

        Friend Sub New(range As Range)
            Me.Range = range
        End Sub
    End Class

End Namespace
